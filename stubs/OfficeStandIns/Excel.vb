' Plain stand-in for Microsoft Excel, which Fill Excel Template drives late-bound through
' CreateObject("Excel.Application"). Only the members that code calls are here. A workbook is an
' Office Open XML file (.xlsx, .xlsm, .xltx, .xltm): Workbooks.Add reads the cells of the
' template's sheets, and Activate, which shows the filled workbook, writes it beside the template
' as <template name>1.xlsx (.xlsm for a macro workbook), the name Excel gives a new workbook made
' from a template. Cells that were set hold their values as text.
Imports System.IO
Imports System.IO.Compression

<System.Runtime.InteropServices.ProgId("Excel.Application")>
Public Class ExcelApplication

    Public Property Visible As Boolean
    Public ReadOnly Property Workbooks As New ExcelWorkbooks

End Class

Public Class ExcelWorkbooks

    ''' <summary>
    ''' A new workbook holding a copy of the template; a file that is not an Office Open XML
    ''' workbook throws.
    ''' </summary>
    Public Function Add(Optional Template As Object = Nothing) As ExcelWorkbook
        Return New ExcelWorkbook(CStr(Template))
    End Function

End Class

Public Class ExcelWorkbook
    Private Shared ReadOnly Main As XNamespace = "http://schemas.openxmlformats.org/spreadsheetml/2006/main"
    Private ReadOnly mTemplate As String
    Private ReadOnly mSheets As New Dictionary(Of String, XDocument)

    Public ReadOnly Property Worksheets As New List(Of ExcelWorksheet)

    Friend Sub New(template As String)
        mTemplate = template
        Using zip As ZipArchive = ZipFile.OpenRead(template)
            Dim strings As New List(Of String)
            Dim sst As ZipArchiveEntry = zip.GetEntry("xl/sharedStrings.xml")
            If sst IsNot Nothing Then
                strings = Load(sst).Root.Elements(Main + "si").Select(Function(si) String.Concat(si.Descendants(Main + "t").Select(Function(t) t.Value))).ToList()
            End If
            ' A cell is locked unless its style's protection says locked="0".
            Dim unlocked As New List(Of Boolean)
            Dim styles As ZipArchiveEntry = zip.GetEntry("xl/styles.xml")
            Dim xfs As XElement = If(styles Is Nothing, Nothing, Load(styles).Root.Element(Main + "cellXfs"))
            If xfs IsNot Nothing Then
                unlocked = xfs.Elements(Main + "xf").Select(Function(xf) CStr(xf.Element(Main + "protection")?.Attribute("locked")) = "0").ToList()
            End If
            For Each entry In zip.Entries.Where(Function(e) e.FullName.StartsWith("xl/worksheets/sheet") AndAlso e.FullName.EndsWith(".xml")).OrderBy(Function(e) e.FullName.Length).ThenBy(Function(e) e.FullName)
                Dim doc As XDocument = Load(entry)
                mSheets.Add(entry.FullName, doc)
                Worksheets.Add(New ExcelWorksheet(doc, strings, unlocked))
            Next
        End Using
        If Worksheets.Count = 0 Then Throw New InvalidDataException("No worksheets in " & template)
    End Sub

    Private Shared Function Load(entry As ZipArchiveEntry) As XDocument
        Using s As Stream = entry.Open()
            Return XDocument.Load(s)
        End Using
    End Function

    ''' <summary>
    ''' Shows the workbook: writes it beside the template.
    ''' </summary>
    Public Sub Activate()
        Dim ext As String = If(Path.GetExtension(mTemplate).ToLower.EndsWith("m"), ".xlsm", ".xlsx")
        Dim fname As String = Path.Combine(Path.GetDirectoryName(Path.GetFullPath(mTemplate)), Path.GetFileNameWithoutExtension(mTemplate) & "1" & ext)
        File.Copy(mTemplate, fname, True)
        Using zip As ZipArchive = ZipFile.Open(fname, ZipArchiveMode.Update)
            For Each sheet In mSheets
                Write(zip, sheet.Key, sheet.Value.ToString(SaveOptions.DisableFormatting))
            Next
            ' A template's main part is typed as a template; the new workbook is a workbook.
            Dim types As ZipArchiveEntry = zip.GetEntry("[Content_Types].xml")
            Dim typesXml As String
            Using r As New StreamReader(types.Open())
                typesXml = r.ReadToEnd()
            End Using
            Write(zip, types.FullName, typesXml.Replace(".template.", ".sheet."))
        End Using
    End Sub

    Private Shared Sub Write(zip As ZipArchive, name As String, text As String)
        zip.GetEntry(name).Delete()
        Using w As New StreamWriter(zip.CreateEntry(name).Open(), New Text.UTF8Encoding(False))
            w.Write(text)
        End Using
    End Sub

End Class

Public Class ExcelWorksheet
    Private Shared ReadOnly Main As XNamespace = "http://schemas.openxmlformats.org/spreadsheetml/2006/main"
    Private ReadOnly mDoc As XDocument
    Private ReadOnly mStrings As List(Of String)
    Private ReadOnly mUnlocked As List(Of Boolean)

    Friend Sub New(doc As XDocument, strings As List(Of String), unlocked As List(Of Boolean))
        mDoc = doc
        mStrings = strings
        mUnlocked = unlocked
    End Sub

    ''' <summary>
    ''' True when the sheet is protected (a sheetProtection element with sheet="1").
    ''' </summary>
    Public ReadOnly Property ProtectContents As Boolean
        Get
            Dim p As XElement = mDoc.Root.Element(Main + "sheetProtection")
            Return p IsNot Nothing AndAlso (CStr(p.Attribute("sheet")) = "1" OrElse CStr(p.Attribute("sheet")) = "true")
        End Get
    End Property

    ''' <summary>
    ''' The cells the sheet holds; the empty cells of the used range, whose Value2 is Nothing, are
    ''' left out.
    ''' </summary>
    Public ReadOnly Property UsedRange As List(Of ExcelRange)
        Get
            Return mDoc.Descendants(Main + "c").Select(Function(c) New ExcelRange(c, mStrings, mUnlocked)).ToList()
        End Get
    End Property

End Class

''' <summary>
''' One cell.
''' </summary>
Public Class ExcelRange
    Private Shared ReadOnly Main As XNamespace = "http://schemas.openxmlformats.org/spreadsheetml/2006/main"
    Private ReadOnly mCell As XElement
    Private ReadOnly mStrings As List(Of String)
    Private ReadOnly mUnlocked As List(Of Boolean)

    Friend Sub New(cell As XElement, strings As List(Of String), unlocked As List(Of Boolean))
        mCell = cell
        mStrings = strings
        mUnlocked = unlocked
    End Sub

    Public ReadOnly Property Locked As Boolean
        Get
            Dim s As Integer = If(CType(mCell.Attribute("s"), Integer?), 0)
            Return s >= mUnlocked.Count OrElse Not mUnlocked(s)
        End Get
    End Property

    ''' <summary>
    ''' The cell's value: text, a Double or a Boolean; Nothing for an empty cell. Setting it stores
    ''' the value as text.
    ''' </summary>
    Public Property Value2 As Object
        Get
            Dim v As XElement = mCell.Element(Main + "v")
            Select Case CStr(mCell.Attribute("t"))
                Case "inlineStr"
                    Return String.Concat(mCell.Descendants(Main + "t").Select(Function(t) t.Value))
                Case "s"
                    Return mStrings(CInt(v.Value))
                Case "str", "e"
                    Return v?.Value
                Case "b"
                    Return v.Value = "1"
                Case Else
                    If v Is Nothing Then Return Nothing
                    Return Double.Parse(v.Value, Globalization.CultureInfo.InvariantCulture)
            End Select
        End Get
        Set(value As Object)
            mCell.Elements.Remove()
            mCell.SetAttributeValue("t", "inlineStr")
            mCell.Add(New XElement(Main + "is", New XElement(Main + "t", New XAttribute(XNamespace.Xml + "space", "preserve"), CStr(value))))
        End Set
    End Property

End Class
