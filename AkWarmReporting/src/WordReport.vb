''' <summary>
''' Base for reports that Microsoft Word builds from a template. Word is driven late-bound: a
''' subclass gets Word from WordObject, opens its template with InitializeReport, fills the
''' template's bookmarks and tables, and ends with FinalizeReport, which saves the document beside
''' the project file and shows Word.
''' </summary>
Public MustInherit Class WordReport
    Inherits AkWarmReport

    Public MustOverride Sub CreateReport()

    ''' <summary>
    ''' The document written by the last FinalizeReport.
    ''' </summary>
    Public Property ReportFileName As String = ""

    ''' <summary>
    ''' A running Word, or Nothing (after telling the user) when Word cannot be started.
    ''' </summary>
    Protected Function WordObject() As Object
        Try
            Return CreateObject("Word.Application")
        Catch ex As Exception
            MsgBox("Microsoft Word could not be started, so the report cannot be made." & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, Title)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' The template's path relative to the program folder.
    ''' </summary>
    Protected Overridable Function ObtainTemplateFile(ByVal templateName As String) As String
        Return IO.Path.Combine("Templates", templateName & ".htm")
    End Function

    Protected Sub InitializeReport(ByVal word As Object, ByVal templateFile As String)
        word.Documents.Add(Template:=templateFile)
    End Sub

    ''' <summary>
    ''' The title in the saved document's name; a report that shares its title with another gives
    ''' its own, so neither overwrites the other.
    ''' </summary>
    Protected Overridable ReadOnly Property FileTitle As String
        Get
            Return Title
        End Get
    End Property

    ''' <summary>
    ''' Saves the report as "project name - file title.htm" in the project's folder (in My
    ''' Documents for a project not yet saved) and shows Word.
    ''' </summary>
    Protected Sub FinalizeReport(ByVal word As Object, ByVal projectFileName As String)
        Dim folder As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        Dim baseName As String = "Untitled"
        If projectFileName <> "" Then
            folder = IO.Path.GetDirectoryName(IO.Path.GetFullPath(projectFileName))
            baseName = IO.Path.GetFileNameWithoutExtension(projectFileName)
        End If
        ReportFileName = IO.Path.Combine(folder, baseName & " - " & FileTitle & ".htm")
        word.ActiveDocument.SaveAs2(FileName:=ReportFileName, FileFormat:=WdSaveFormat.wdFormatFilteredHTML)
        word.Visible = True
    End Sub

    ''' <summary>
    ''' A password nobody knows, for protecting parts of a report from editing.
    ''' </summary>
    Protected Function RandomPassword() As String
        Const chars As String = "ABCDEFGHJKLMNPQRSTUVWXYZabcdefghijkmnopqrstuvwxyz23456789"
        Dim bytes(15) As Byte
        Using rng As New Security.Cryptography.RNGCryptoServiceProvider()
            rng.GetBytes(bytes)
        End Using
        Return New String(bytes.Select(Function(b) chars(b Mod chars.Length)).ToArray())
    End Function

#Region " Word constants "
    Public Enum WdGoToItem
        wdGoToBookmark = -1
    End Enum

    Public Enum WdUnits
        wdCharacter = 1
        wdLine = 5
        wdCell = 12
    End Enum

    Public Enum WdColor
        wdColorAutomatic = -16777216
        wdColorBlack = 0
        wdColorGray15 = 14277081
        wdColorWhite = 16777215
    End Enum

    Public Enum WdTextureIndex
        wdTextureNone = 0
    End Enum

    Public Enum WdParagraphAlignment
        wdAlignParagraphLeft = 0
        wdAlignParagraphCenter = 1
        wdAlignParagraphRight = 2
        wdAlignParagraphJustify = 3
    End Enum

    Public Enum WdProtectionType
        wdNoProtection = -1
        wdAllowOnlyRevisions = 0
        wdAllowOnlyComments = 1
        wdAllowOnlyFormFields = 2
        wdAllowOnlyReading = 3
    End Enum

    Public Enum WdSaveFormat
        wdFormatDocument = 0
        wdFormatHTML = 8
        wdFormatFilteredHTML = 10
        wdFormatDocumentDefault = 16
    End Enum
#End Region

End Class

''' <summary>
''' Marks the improvement options reports, of which a results screen shows the one that fits the
''' rating type.
''' </summary>
Public Interface IImprovementsReport
End Interface
