' Builds a printable rich-text report of a BEES mandatory checklist, either from a home's inputs
' (adding address and client details) or from a checklist alone. BeginPrint writes the title and
' optional address. It then prints any Certified_by_Other items followed by their own signature
' block, then all other items and a final signature block. It ends with a failure line when the
' checklist status is assessor-determined. The helper methods append to the same RichTextControl
' at its current selection, so the order of calls is the order of the printed text.
Imports AkWarmCalc

Public Class BEES_ChecklistReport
    Inherits RtfReport

    ''' <summary>
    ''' Stays Nothing when the report is built from a checklist alone; BeginPrint checks it before
    ''' adding address and header lines.
    ''' </summary>
    Dim _HomeInputs As HomeInputs = Nothing
    Dim _Checklist As BEES_Checklist = Nothing
    ' Made once per report, not per item; the rich text box keeps drawing with the fonts it is given.
    Dim _StatusFont As New Font("Arial", 6, FontStyle.Bold Or FontStyle.Italic, GraphicsUnit.Point)
    Dim _GlyphFont As New Font("Wingdings", 12, FontStyle.Bold, GraphicsUnit.Point)

    ''' <summary>
    ''' Takes the checklist from the home's mandatory items, so address and client details can also
    ''' be printed.
    ''' </summary>
    Public Sub New(ByVal HomeInputs As HomeInputs)
        MyBase.New("BEES Checklist", "Prints the BEES Checklist.", "")
        _HomeInputs = HomeInputs
        _Checklist = _HomeInputs.BEES_MandatoryItems
    End Sub
    ''' <summary>
    ''' With no home inputs, the report prints without address or client lines.
    ''' </summary>
    Public Sub New(ByVal Checklist As BEES_Checklist)
        MyBase.New("BEES Checklist", "Prints the BEES Checklist.", "")
        _HomeInputs = Nothing
        _Checklist = Checklist
    End Sub
    Protected Overrides Sub BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs)
        MyBase.BeginPrint(sender, e)
        With RichTextControl
            .SelectionAlignment = HorizontalAlignment.Center
            .SelectionFont = TitleFont
            .SelectedText = "BEES Mandatory Provisions" & vbNewLine
            If Not _HomeInputs Is Nothing Then
                Dim addr As String = ""
                addr &= _HomeInputs.HomeCity
                ' The comma is added only when both city and state are non-empty, e.g. "Town" and
                ' "ST" give "Town, ST" followed by a space and the zip.
                If (addr <> "") And (_HomeInputs.HomeState <> "") Then addr &= ", "
                addr &= _HomeInputs.HomeState
                addr &= " " & _HomeInputs.HomeZip
                .SelectionFont = NormalFont
                .SelectedText = vbNewLine & _HomeInputs.HomeAddr & vbNewLine
                .SelectedText = addr & vbNewLine & vbNewLine
            End If
            .SelectionAlignment = HorizontalAlignment.Left
            .SelectionFont = NormalFont

            'Lists items with notes
            If _Checklist.Exists(Function(x) x.Status = BEES_ChecklistItem.StatusValue.Certified_by_Other) Then
                For Each Item In _Checklist.Where(Function(x) x.Status = BEES_ChecklistItem.StatusValue.Certified_by_Other)
                    PrintChecklistItem(Item)
                Next
                PrintSignatureBlock()
            End If
            'Lists items which are NOT notes
            For Each Item In _Checklist.Where(Function(x) x.Status <> BEES_ChecklistItem.StatusValue.Certified_by_Other)
                PrintChecklistItem(Item)
            Next
            PrintSignatureBlock()
            ' Only this status adds the conclusion line; any other status ends the body after the
            ' signature block.
            If _Checklist.Status = BEESrating.BEES_Compliance_Status.DS_BEES_Assessor_Determined Then
                .SelectedText = vbNewLine
                .SelectionFont = TitleFont
                .SelectedText = "Based on the above checklist, this home does not meet the BEES requirements."
            End If
        End With

        ' Header settings are applied after the body is written; the header skips the first page
        ' and adds the client name only when a last name is set.
        PrintPageNumbers = True
        Me.HeaderText = "BEES Checklist"
        If Not _HomeInputs Is Nothing Then
            If _HomeInputs.ClientLast <> "" Then HeaderText &= Environment.NewLine & _HomeInputs.ClientFirst & " " & _HomeInputs.ClientLast
            HeaderText &= Environment.NewLine & _HomeInputs.HomeAddr & ", " & _HomeInputs.HomeCity
        End If
        PrintFirstPageHeader = False
        PrintHeader = True
    End Sub
    Private Sub PrintChecklistItem(ByVal ChecklistItem As BEES_ChecklistItem)
        With RichTextControl
            .SelectedText = vbNewLine
            .SelectionFont = _StatusFont
            .SelectedText = GetEnumDescription(ChecklistItem.Status) & vbNewLine
            ' The hanging indent applies to the glyph and provision line, then is reset to 0 so
            ' the notes that follow are not indented by it.
            .SelectionHangingIndent = 50
            .SelectionFont = _GlyphFont
            ' Complies and Certified_by_Other share one Wingdings glyph; every other status gets
            ' the second glyph.
            Select Case ChecklistItem.Status
                Case BEES_ChecklistItem.StatusValue.Complies, BEES_ChecklistItem.StatusValue.Certified_by_Other
                    .SelectedText = Chr(254)
                Case Else
                    .SelectedText = Chr(168)
            End Select
            .SelectionFont = HeadingFont
            .SelectedText = vbTab & ChecklistItem.Provision & vbNewLine & vbNewLine
            .SelectionFont = NormalFont
            .SelectionHangingIndent = 0
            AppendPropertyText("Notes", ChecklistItem.Notes, "", 3, True)
            .SelectedText = vbNewLine
        End With
    End Sub
    ''' <summary>
    ''' Sets NormalFont itself, so it prints the same way whatever font the previous item left
    ''' selected.
    ''' </summary>
    Private Sub PrintSignatureBlock()
        With RichTextControl
            .SelectionFont = NormalFont
            .SelectedText = "I certify that the above statements are true and correct." & vbNewLine & vbNewLine
            .SelectedText = "Name:________________________________  Signature:_______________________________  Date:__________" & vbNewLine
            .SelectedText = vbNewLine
        End With
    End Sub
End Class
