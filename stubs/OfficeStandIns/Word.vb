' Plain stand-in for Microsoft Word, which the Word reports drive late-bound through
' CreateObject("Word.Application"). Only the members the reports call are here. A document is an
' XHTML file (the report templates): bookmarks are <a name="..."> anchors, tables are <table>
' elements and the page header is the element with class="header". SaveAs2 writes the filled
' document as HTML.
Imports System.Xml.Linq

<System.Runtime.InteropServices.ProgId("Word.Application")>
Public Class WordApplication

    Public Property Visible As Boolean
    Public ReadOnly Property Documents As New WordDocuments

    Public ReadOnly Property ActiveDocument As WordDocument
        Get
            Return Documents.Active
        End Get
    End Property

    Public ReadOnly Property Selection As WordSelection
        Get
            Return ActiveDocument.Selection
        End Get
    End Property

    Public Sub Quit(Optional SaveChanges As Object = Nothing)
        ' Quit only drops the active document, and SaveChanges is ignored, so nothing is saved or
        ' asked. Word closes its documents and the application itself.
        Documents.Active = Nothing
    End Sub

End Class

Public Class WordDocuments
    Friend Active As WordDocument

    ''' <summary>
    ''' A new document holding a copy of the template.
    ''' </summary>
    Public Function Add(Optional Template As String = "", Optional NewTemplate As Object = Nothing,
                        Optional DocumentType As Object = Nothing, Optional Visible As Object = Nothing) As WordDocument
        Dim html As XElement = If(Template = "", New XElement("html", New XElement("body")), XDocument.Load(Template, LoadOptions.PreserveWhitespace).Root)
        Active = New WordDocument(html)
        Return Active
    End Function
End Class

Public Class WordDocument
    Friend ReadOnly Root As XElement
    Public ReadOnly Property Selection As WordSelection
    Public Property ProtectionType As Integer = -1

    Friend Sub New(root As XElement)
        Me.Root = root
        Selection = New WordSelection(Me)
    End Sub

    Friend ReadOnly Property Body As XElement
        Get
            Return If(Root.Element("body"), Root)
        End Get
    End Property

    Public ReadOnly Property Bookmarks As New WordBookmarks(Me)

    Public ReadOnly Property Tables(index As Integer) As WordTable
        Get
            Return New WordTable(Root.Descendants("table")(index - 1))
        End Get
    End Property

    Public ReadOnly Property InlineShapes As IEnumerable(Of WordInlineShape)
        Get
            Return Root.Descendants("img").Select(Function(x) New WordInlineShape(x)).ToList()
        End Get
    End Property

    Public ReadOnly Property Sections(index As Integer) As WordSection
        Get
            ' The index is ignored and every section stands for the whole document, where Word
            ' gives the section with that number.
            Return New WordSection(Me)
        End Get
    End Property

    Public Sub Protect(Type As Integer, Optional NoReset As Object = Nothing, Optional Password As Object = Nothing,
                       Optional UseIRM As Object = Nothing, Optional EnforceStyleLock As Object = Nothing)
        ' Only the type is stored; the password is ignored and editing is not restricted
        ' afterwards, unlike Word.
        ProtectionType = Type
    End Sub

    ''' <summary>
    ''' Writes the document as HTML, whatever format is asked for.
    ''' </summary>
    Public Sub SaveAs2(FileName As String, Optional FileFormat As Object = Nothing)
        IO.File.WriteAllText(FileName, "<!DOCTYPE html>" & vbLf & Root.ToString(SaveOptions.DisableFormatting), Text.Encoding.UTF8)
    End Sub
End Class

Public Class WordBookmarks
    Implements IEnumerable
    Private ReadOnly mDoc As WordDocument

    Friend Sub New(doc As WordDocument)
        mDoc = doc
    End Sub

    Private Function All() As List(Of WordBookmark)
        Return mDoc.Root.Descendants("a").Where(Function(a) a.Attribute("name") IsNot Nothing).Select(Function(a) New WordBookmark(a)).ToList()
    End Function

    Default Public ReadOnly Property Item(index As Object) As WordBookmark
        Get
            If TypeOf index Is String Then
                Dim bk As WordBookmark = All().Find(Function(b) b.Name = CStr(index))
                If bk Is Nothing Then Throw New ArgumentException("The requested member of the collection does not exist: " & CStr(index))
                Return bk
            End If
            Return All()(CInt(index) - 1)
        End Get
    End Property

    Public ReadOnly Property Count As Integer
        Get
            Return All().Count
        End Get
    End Property

    Public Function Exists(Name As String) As Boolean
        Return All().Exists(Function(b) b.Name = Name)
    End Function

    ' A copy is walked, so bookmarks may be filled or deleted during the walk.
    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return All().GetEnumerator()
    End Function
End Class

Public Class WordBookmark
    Friend ReadOnly Anchor As XElement

    Friend Sub New(anchor As XElement)
        Me.Anchor = anchor
    End Sub

    Public ReadOnly Property Name As String
        Get
            Return Anchor.Attribute("name").Value
        End Get
    End Property

    Public ReadOnly Property Range As WordRange
        Get
            Return New WordRange(Anchor, True)
        End Get
    End Property

    ''' <summary>
    ''' Removes the bookmark and keeps its text.
    ''' </summary>
    Public Sub Delete()
        If Anchor.Parent IsNot Nothing Then Anchor.ReplaceWith(Anchor.Nodes())
    End Sub
End Class

''' <summary>
''' The text of a bookmark or of a page header, or a part of it set with SetRange.
''' </summary>
Public Class WordRange
    Private ReadOnly mEl As XElement
    Private ReadOnly mIsBookmark As Boolean
    Private mStart As Integer = -1
    Private mEnd As Integer = -1

    Friend Sub New(el As XElement, isBookmark As Boolean)
        mEl = el
        mIsBookmark = isBookmark
    End Sub

    Public Property Text As String
        Get
            Return If(mStart < 0, mEl.Value, mEl.Value.Substring(mStart, mEnd - mStart))
        End Get
        Set(value As String)
            If mIsBookmark Then
                ' As in Word, text put in a bookmark's range replaces it and ends the bookmark.
                mEl.ReplaceWith(WordSelection.TextNodes(value))
            ElseIf mStart < 0 Then
                mEl.Value = value
            Else
                Dim whole As String = mEl.Value
                ' Setting Value replaces all of the element's child nodes with one text node, so
                ' markup such as line breaks or bold anywhere in the header is lost, where Word
                ' keeps the formatting of the text outside the range.
                mEl.Value = whole.Substring(0, mStart) & value & whole.Substring(mEnd)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Start and End count characters from the start of this range's own text, while Word counts
    ''' them from the start of the document.
    ''' </summary>
    Public Sub SetRange(Start As Integer, [End] As Integer)
        mStart = Start
        mEnd = [End]
    End Sub

    Public ReadOnly Property Tables(index As Integer) As WordTable
        Get
            Return New WordTable(mEl.Ancestors("table")(index - 1))
        End Get
    End Property
End Class

Public Class WordSection
    Private ReadOnly mDoc As WordDocument

    Friend Sub New(doc As WordDocument)
        mDoc = doc
    End Sub

    Public ReadOnly Property Headers(index As Integer) As WordHeader
        Get
            ' The index is ignored: the first element with class="header" is taken for every kind
            ' of header, and a document without one throws InvalidOperationException, where Word
            ' gives an empty header.
            Return New WordHeader(mDoc.Root.Descendants().First(Function(x) CStr(x.Attribute("class")) = "header"))
        End Get
    End Property
End Class

Public Class WordHeader
    Private ReadOnly mEl As XElement

    Friend Sub New(el As XElement)
        mEl = el
    End Sub

    Public ReadOnly Property Range As WordRange
        Get
            Return New WordRange(mEl, False)
        End Get
    End Property
End Class

Public Class WordTable
    Private ReadOnly mEl As XElement

    Friend Sub New(el As XElement)
        mEl = el
    End Sub

    Public Sub Delete()
        mEl.Remove()
    End Sub

    Public Property AllowPageBreaks As Boolean
        Get
            Return CStr(mEl.Attribute("style")) <> "page-break-inside:avoid"
        End Get
        Set(value As Boolean)
            mEl.SetAttributeValue("style", If(value, Nothing, "page-break-inside:avoid"))
        End Set
    End Property
End Class

Public Class WordInlineShape
    Private ReadOnly mEl As XElement

    Friend Sub New(el As XElement)
        mEl = el
    End Sub

    ' Sizes are in points; the img element holds pixels at 96 per inch.
    Public Property Width As Single
        Get
            Return CSng(mEl.Attribute("width")) * 0.75F
        End Get
        Set(value As Single)
            mEl.SetAttributeValue("width", CInt(value / 0.75F))
        End Set
    End Property

    Public Property Height As Single
        Get
            Return CSng(mEl.Attribute("height")) * 0.75F
        End Get
        Set(value As Single)
            mEl.SetAttributeValue("height", CInt(value / 0.75F))
        End Set
    End Property
End Class

Public Class WordFont
    Public Property Bold As Boolean
    Public Property Italic As Boolean
    Public Property Size As Single
    Public Property Color As Integer = WordSelection.ColorAutomatic
End Class

''' <summary>
''' The insertion point: text typed goes into Parent after the node After (at its start when After is
''' Nothing).
''' </summary>
Public Class WordSelection
    Friend Const ColorAutomatic As Integer = -16777216
    Private Const wdCell As Integer = 12

    Private ReadOnly mDoc As WordDocument
    Private mParent As XElement
    Private mAfter As XNode

    Public Property Font As New WordFont
    Public ReadOnly Property Shading As WordShading
    Public ReadOnly Property ParagraphFormat As WordParagraphFormat
    Public ReadOnly Property Cells As WordCells
    Public ReadOnly Property Rows As WordRows
    Public ReadOnly Property InlineShapes As WordSelectionShapes

    Friend Sub New(doc As WordDocument)
        mDoc = doc
        mParent = doc.Body
        Shading = New WordShading(Me)
        ParagraphFormat = New WordParagraphFormat(Me)
        Cells = New WordCells(Me)
        Rows = New WordRows(Me)
        InlineShapes = New WordSelectionShapes(Me)
    End Sub

    Friend ReadOnly Property Row As XElement
        Get
            Return mParent.AncestorsAndSelf("tr").First()
        End Get
    End Property

    Friend ReadOnly Property Block As XElement
        Get
            Return mParent.AncestorsAndSelf().First(Function(x) x.Name = "td" OrElse x.Name = "th" OrElse x.Name = "p" OrElse x.Name = "body")
        End Get
    End Property

    Friend Sub MoveTo(parent As XElement, after As XNode)
        mParent = parent
        mAfter = after
    End Sub

    Friend Sub Insert(node As XNode)
        If mAfter Is Nothing Then mParent.AddFirst(node) Else mAfter.AddAfterSelf(node)
        mAfter = node
    End Sub

    ''' <summary>
    ''' Text with Word's line breaks (vertical tab, carriage return) turned into br elements.
    ''' </summary>
    Friend Shared Function TextNodes(text As String) As List(Of XNode)
        Dim nodes As New List(Of XNode)
        Dim parts As String() = text.Replace(vbCrLf, vbCr).Split(Chr(11), Chr(13), Chr(10))
        For i As Integer = 0 To parts.Length - 1
            If i > 0 Then nodes.Add(New XElement("br"))
            If parts(i) <> "" Then nodes.Add(New XText(parts(i)))
        Next
        Return nodes
    End Function

    Friend Shared Function HtmlColor(wdColor As Integer) As String
        ' Word colors are &HBBGGRR.
        If wdColor = ColorAutomatic Then Return Nothing
        Return String.Format("#{0:X2}{1:X2}{2:X2}", wdColor And &HFF, (wdColor >> 8) And &HFF, (wdColor >> 16) And &HFF)
    End Function

    Public Function [GoTo](Optional What As Integer = 0, Optional Which As Object = Nothing, Optional Count As Object = Nothing,
                           Optional Name As String = "") As WordSelection
        ' What, Which and Count are ignored, and the insertion point goes just after the
        ' bookmark's anchor, so typed text follows the bookmark's text. Word instead selects the
        ' bookmark's range, and typing then replaces it.
        Dim anchor As XElement = mDoc.Bookmarks(Name).Anchor
        MoveTo(anchor.Parent, anchor)
        Return Me
    End Function

    Public Sub TypeText(Text As String)
        For Each piece As XNode In TextNodes(Text)
            Dim n As XNode = piece
            If TypeOf n Is XText Then
                If Font.Size > 0 OrElse Font.Color <> ColorAutomatic Then
                    n = New XElement("span", New XAttribute("style", If(Font.Size > 0, "font-size:" & Font.Size & "pt;", "") &
                                                          If(Font.Color <> ColorAutomatic, "color:" & HtmlColor(Font.Color), "")), n)
                End If
                If Font.Italic Then n = New XElement("i", n)
                If Font.Bold Then n = New XElement("b", n)
            End If
            Insert(n)
        Next
    End Sub

    ''' <summary>
    ''' Splits a paragraph at the insertion point; inside a table cell it starts a new line, and
    ''' elsewhere a new paragraph.
    ''' </summary>
    Public Sub TypeParagraph()
        If mParent.Name = "p" Then
            Dim rest As List(Of XNode) = If(mAfter Is Nothing, mParent.Nodes(), mAfter.NodesAfterSelf()).ToList()
            rest.ForEach(Sub(n) n.Remove())
            Dim p As New XElement("p", rest)
            mParent.AddAfterSelf(p)
            MoveTo(p, Nothing)
        ElseIf mParent.Name = "td" OrElse mParent.Name = "th" Then
            Insert(New XElement("br"))
        Else
            Dim p As New XElement("p")
            Insert(p)
            MoveTo(p, Nothing)
        End If
    End Sub

    Public Sub ClearFormatting()
        Font = New WordFont()
    End Sub

    ''' <summary>
    ''' Inserts an HTML file's body, or a text file line by line.
    ''' </summary>
    Public Sub InsertFile(FileName As String, Optional Range As Object = Nothing, Optional ConfirmConversions As Object = Nothing,
                          Optional Link As Object = Nothing, Optional Attachment As Object = Nothing)
        Dim ext As String = IO.Path.GetExtension(FileName).ToLowerInvariant()
        If ext = ".htm" OrElse ext = ".html" Then
            Dim root As XElement = XDocument.Load(FileName, LoadOptions.PreserveWhitespace).Root
            For Each n As XNode In If(root.Element("body"), root).Nodes().ToList()
                Insert(n)
            Next
        Else
            ' Any other file, a .docx or .rtf included, is read as plain text lines, where Word
            ' would convert it.
            For Each line As String In IO.File.ReadAllLines(FileName)
                TypeText(line)
                TypeParagraph()
            Next
        End If
    End Sub

    Public Sub MoveRight(Optional Unit As Integer = 1, Optional Count As Integer = 1, Optional Extend As Object = Nothing)
        ' Only whole cells are moved over, and Extend is ignored. Any other unit, such as Word's
        ' default of characters, leaves the insertion point where it is.
        If Unit <> wdCell Then Return
        For i As Integer = 1 To Count
            Dim cell As XElement = Block
            Dim nextCell As XElement = cell.ElementsAfterSelf().FirstOrDefault()
            If nextCell Is Nothing Then
                Dim nextRow As XElement = Row.ElementsAfterSelf("tr").FirstOrDefault()
                If nextRow Is Nothing Then Return
                nextCell = nextRow.Elements().First()
            End If
            MoveTo(nextCell, nextCell.LastNode)
        Next
    End Sub

    ''' <summary>
    ''' New rows copy the cells of the current row; the insertion point goes to the first new cell.
    ''' </summary>
    Public Sub InsertRowsAbove(Optional NumRows As Integer = 1)
        InsertRows(NumRows, True)
    End Sub

    Public Sub InsertRowsBelow(Optional NumRows As Integer = 1)
        InsertRows(NumRows, False)
    End Sub

    Private Sub InsertRows(numRows As Integer, above As Boolean)
        Dim current As XElement = Row
        Dim first As XElement = Nothing
        For i As Integer = 1 To numRows
            Dim r As New XElement("tr", current.Elements().Select(Function(c) New XElement(c.Name, c.Attributes().Where(Function(a) a.Name = "colspan"))))
            If above Then current.AddBeforeSelf(r) Else current.AddAfterSelf(r)
            If first Is Nothing OrElse Not above Then first = r
        Next
        MoveTo(first.Elements().First(), Nothing)
    End Sub

    ''' <summary>
    ''' The table holding the insertion point, which moves to just before it so that the table can
    ''' be deleted.
    ''' </summary>
    Public ReadOnly Property Tables(index As Integer) As WordTable
        Get
            Dim t As XElement = mParent.AncestorsAndSelf("table")(index - 1)
            MoveTo(t.Parent, t.PreviousNode)
            Return New WordTable(t)
        End Get
    End Property
End Class

Public Class WordShading
    Private ReadOnly mSel As WordSelection

    Friend Sub New(sel As WordSelection)
        mSel = sel
    End Sub

    Public Property Texture As Integer
    Public Property ForegroundPatternColor As Integer

    ''' <summary>
    ''' Colors the current table row.
    ''' </summary>
    Public Property BackgroundPatternColor As Integer
        Get
            ' The getter always gives 0, whatever color was set; Word gives the current shading
            ' color.
            Return 0
        End Get
        Set(value As Integer)
            mSel.Row.SetAttributeValue("bgcolor", WordSelection.HtmlColor(value))
        End Set
    End Property
End Class

Public Class WordParagraphFormat
    Private ReadOnly mSel As WordSelection

    Friend Sub New(sel As WordSelection)
        mSel = sel
    End Sub

    ''' <summary>
    ''' Aligns the current paragraph or table cell: 0 left, 1 center, 2 right, 3 justify.
    ''' </summary>
    Public Property Alignment As Integer
        Get
            ' A block without an align attribute gives -1 here, where Word reports left alignment
            ' (0).
            Return Array.IndexOf({"left", "center", "right", "justify"}, CStr(mSel.Block.Attribute("align")))
        End Get
        Set(value As Integer)
            ' Only 0 to 3 are accepted and any other value throws IndexOutOfRangeException, while
            ' Word also has further alignments such as distribute.
            mSel.Block.SetAttributeValue("align", {"left", "center", "right", "justify"}(value))
        End Set
    End Property
End Class

Public Class WordCells
    Private ReadOnly mSel As WordSelection

    Friend Sub New(sel As WordSelection)
        mSel = sel
    End Sub

    ''' <summary>
    ''' Merges the cells of the current row into its first cell.
    ''' </summary>
    Public Sub Merge()
        Dim cells As List(Of XElement) = mSel.Row.Elements().ToList()
        Dim span As Integer = cells.Sum(Function(c) If(CType(c.Attribute("colspan"), Integer?), 1))
        ' The content of the removed cells is dropped, where Word keeps it in the merged cell.
        cells.Skip(1).ToList().ForEach(Sub(c) c.Remove())
        cells(0).SetAttributeValue("colspan", span)
        mSel.MoveTo(cells(0), cells(0).LastNode)
    End Sub
End Class

Public Class WordRows
    Private ReadOnly mSel As WordSelection

    Friend Sub New(sel As WordSelection)
        mSel = sel
    End Sub

    ''' <summary>
    ''' Deletes the current row; the insertion point goes to just after its table.
    ''' </summary>
    Public Sub Delete()
        Dim r As XElement = mSel.Row
        Dim table As XElement = r.Ancestors("table").First()
        mSel.MoveTo(table.Parent, table)
        r.Remove()
    End Sub
End Class

Public Class WordSelectionShapes
    Private ReadOnly mSel As WordSelection

    Friend Sub New(sel As WordSelection)
        mSel = sel
    End Sub

    ''' <summary>
    ''' Embeds the picture in the document, at its own size.
    ''' </summary>
    Public Function AddPicture(FileName As String, Optional LinkToFile As Object = Nothing, Optional SaveWithDocument As Object = Nothing,
                               Optional Range As Object = Nothing) As WordInlineShape
        Dim bytes As Byte() = IO.File.ReadAllBytes(FileName)
        Dim w, h As Integer
        Using img As System.Drawing.Image = System.Drawing.Image.FromStream(New IO.MemoryStream(bytes))
            w = CInt(img.Width * 96 / img.HorizontalResolution)
            h = CInt(img.Height * 96 / img.VerticalResolution)
        End Using
        Dim ext As String = IO.Path.GetExtension(FileName).TrimStart("."c).ToLowerInvariant()
        Dim el As New XElement("img", New XAttribute("src", "data:image/" & ext & ";base64," & Convert.ToBase64String(bytes)),
                               New XAttribute("width", w), New XAttribute("height", h))
        mSel.Insert(el)
        Return New WordInlineShape(el)
    End Function
End Class
