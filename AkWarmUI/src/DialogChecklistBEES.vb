Imports AkWarmCalc
Imports AkWarmReporting
Imports UI_Helpers
Imports DataAttributes
Public Class DialogChecklistBEES

    ''' <summary>
    ''' Stays an empty checklist when none is passed in, so printing still has something to report.
    ''' </summary>
    Private _Checklist As New BEES_Checklist
    Private _GridComboEditControl As ComboBox

    ''' <summary>
    ''' When Checklist is Nothing, the grid keeps its design-time binding and nothing is
    ''' synchronized or replaced.
    ''' </summary>
    Sub New(Optional ByVal Checklist As BEES_Checklist = Nothing)
        InitializeComponent()

        Dim values As New List(Of AkWarmListboxValue)
        ' Status choices come straight from the enum: the description is shown and the enum value
        ' is stored in the bound Status property.
        For Each value In [Enum].GetValues(GetType(BEES_ChecklistItem.StatusValue))
            values.Add(New AkWarmListboxValue(Utilities.GetEnumDescription(value), value))
        Next

        With StatusDataGridViewTextBoxColumn
            .CellTemplate = New StatusCell With {.FlatStyle = .FlatStyle}
            .DisplayMember = "Name"
            .ValueMember = "Value"
            .DataSource = values
        End With

        If Not Checklist Is Nothing Then
            'Update the checklist text
            Checklist.Synchronize()
            ' The grid binds to the list itself. CellEnter and CellMouseEnter cast DataSource back
            ' to BEES_Checklist and index it by row, so rows must stay in list order.
            Me.DataGridViewChecklist.DataSource = Checklist
            'Alert if there are no mandatory provisions
            If Checklist.Count = 0 Then
                ' This is raised from the constructor, before the dialog is shown.
                MsgBox("This version of the energy library contains no mandatory BEES provisions.", MsgBoxStyle.Information, "BEES Checklist")
            End If
            _Checklist = Checklist
        End If
    End Sub


    ''' <summary>
    ''' A status cell that reads the chosen text back as the status it stands for in the column's
    ''' list. Mono parses the shown text as the status itself, which fails, so no choice was kept.
    ''' </summary>
    Private Class StatusCell
        Inherits DataGridViewComboBoxCell

        Public Overrides Function ParseFormattedValue(formattedValue As Object, cellStyle As DataGridViewCellStyle, formattedValueTypeConverter As System.ComponentModel.TypeConverter, valueTypeConverter As System.ComponentModel.TypeConverter) As Object
            Dim item = CType(DataSource, List(Of AkWarmListboxValue)).Find(Function(v) v.Name = CStr(formattedValue))
            Return If(item Is Nothing, MyBase.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter), item.Value)
        End Function
    End Class

    ''' <summary>
    ''' The checklist's grid. Mono hands a key to the editing control and then moves the current
    ''' cell with it as well; a key that the editing control takes, such as Down in the status
    ''' list, stays with that control, as under .NET.
    ''' </summary>
    Private Class ChecklistGrid
        Inherits DataGridView

        Protected Overrides Function ProcessDataGridViewKey(e As KeyEventArgs) As Boolean
            If IsCurrentCellInEditMode AndAlso TypeOf EditingControl Is IDataGridViewEditingControl AndAlso
                CType(EditingControl, IDataGridViewEditingControl).EditingControlWantsInputKey(e.KeyData, False) Then Return False
            Return MyBase.ProcessDataGridViewKey(e)
        End Function
    End Class

    Private Sub DataGridViewChecklist_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewChecklist.CellContentClick

        With Me.DataGridViewChecklist
            If e.ColumnIndex = Me.NotesButtonColumn.Index AndAlso e.RowIndex >= 0 Then
                Dim TextBoxControl As New TextBox
                TextBoxControl.Multiline = True
                ' EditTextPopup edits this TextBox, and its text is written back to the cell after
                ' the popup closes.
                TextBoxControl.Text = .Rows(e.RowIndex).Cells(e.ColumnIndex).Value
                Dim EditForm = New EditTextPopup
                EditForm.TextBoxControl = TextBoxControl
                EditForm.ShowDialog(Me)


                .Rows(e.RowIndex).Cells(e.ColumnIndex).Value = TextBoxControl.Text
                EditForm.Dispose()
                TextBoxControl.Dispose()
            End If
        End With
    End Sub

    Private Sub DataGridViewChecklist_CellFormatting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridViewChecklist.CellFormatting

        With Me.DataGridViewChecklist
            If e.ColumnIndex = Me.NotesButtonColumn.Index Then
                ' In VB, comparing Nothing with "" is True, so empty or missing notes both show
                ' just "...".
                If e.Value = "" Then
                    e.Value = "..."
                Else
                    ' Only the first 10 characters are kept: "Checked on site" shows as "Checked
                    ' on...".
                    e.Value = Mid(e.Value.ToString, 1, 10) & "..."
                End If
                e.FormattingApplied = True
            ElseIf e.ColumnIndex = Me.StatusDataGridViewTextBoxColumn.Index AndAlso TypeOf e.Value Is BEES_ChecklistItem.StatusValue Then
                ' Mono shows a list cell's value itself rather than its text in the list.
                e.Value = Utilities.GetEnumDescription(e.Value)
                e.FormattingApplied = True
            End If
        End With
    End Sub

    Private Sub DataGridViewChecklist_CellToolTipTextNeeded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellToolTipTextNeededEventArgs) Handles DataGridViewChecklist.CellToolTipTextNeeded
        Try
        Catch ex As Exception
            e.ToolTipText = ""
            ToolTip1.Hide(Me)
        End Try

    End Sub

    Private Sub DataGridViewChecklist_RowsAdded(ByVal sender As Object, ByVal e As EventArgs) Handles DataGridViewChecklist.RowsAdded, DataGridViewChecklist.DataBindingComplete

        ' Every row is restyled and renumbered, not just the added ones, so the header numbers
        ' stay 1-based and contiguous. Mono adds bound rows without RowsAdded and sizes them
        ' without the cell padding, so the rows are also done when binding completes and given
        ' room for the padding.
        For Each row As DataGridViewRow In Me.DataGridViewChecklist.Rows
            SetRowStyle(row)
            row.HeaderCell.Value = (row.Index + 1).ToString()
            row.MinimumHeight = Me.DataGridViewChecklist.RowTemplate.Height + Me.DataGridViewChecklist.RowsDefaultCellStyle.Padding.Vertical
        Next
    End Sub

    Private Sub SetRowStyle(ByVal theRow As DataGridViewRow)
        With theRow
            ' Mono's bound rows share one style; each row gets its own before it is coloured.
            .DefaultCellStyle = New DataGridViewCellStyle(.DefaultCellStyle)
            Select Case CType(.Cells("StatusDataGridViewTextBoxColumn").Value, BEES_ChecklistItem.StatusValue)
                Case BEES_ChecklistItem.StatusValue.Not_Verified
                    .DefaultCellStyle.BackColor = Color.Red
                Case BEES_ChecklistItem.StatusValue.Not_Applicable
                    .DefaultCellStyle.BackColor = Color.LightGray
                Case BEES_ChecklistItem.StatusValue.Complies
                    .DefaultCellStyle.BackColor = Color.Yellow
                ' Any other status value gets a white row.
                Case Else
                    .DefaultCellStyle.BackColor = Color.White
            End Select
        End With

    End Sub

    Private Sub DataGridViewChecklist_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridViewChecklist.SelectionChanged

        With Me.DataGridViewChecklist
            'Keep in fixed column
            If .CurrentCell IsNot Nothing AndAlso .CurrentCell.ReadOnly Then
                ' Moving off read-only cells raises SelectionChanged again. It stops because the
                ' Status cell is editable.
                .CurrentCell = .Rows(.CurrentCell.RowIndex).Cells("StatusDataGridViewTextBoxColumn")
            End If
            'Remove selection highlight
            .ClearSelection()
        End With
    End Sub

    Private Sub DataGridViewChecklist_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DataGridViewChecklist.EditingControlShowing
        'Hook into combobox editcontrol selection change event
        If TypeOf e.Control Is ComboBox Then
            _GridComboEditControl = CType(e.Control, ComboBox)
            ' Mono leaves the reused list on the last choice made; it opens on this row's status.
            _GridComboEditControl.SelectedValue = Me.DataGridViewChecklist.CurrentCell.Value
            ' The grid can reuse the same combo editing control, so CellEndEdit must remove this
            ' handler or the handlers pile up.
            AddHandler _GridComboEditControl.SelectedIndexChanged, AddressOf Me.GridComboEditControl_SelectionChangedHandler
        End If
    End Sub

    Private Sub DataGridViewChecklist_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewChecklist.CellEndEdit
        'Turn off combobox editcontrol selection handler after commit/cancelled
        If Not _GridComboEditControl Is Nothing Then
            RemoveHandler _GridComboEditControl.SelectedIndexChanged, AddressOf Me.GridComboEditControl_SelectionChangedHandler
            _GridComboEditControl = Nothing
        End If
        SetRowStyle(Me.DataGridViewChecklist.Rows(e.RowIndex))
    End Sub

    Private Sub GridComboEditControl_SelectionChangedHandler(ByVal sender As Object, ByVal e As EventArgs)
        'Used to update color highlights while editing.
        Dim ctl As ComboBox = CType(sender, ComboBox)
        Dim selectedInt As Integer = ctl.SelectedIndex
        With Me.DataGridViewChecklist
            ' The change is committed right away so the bound Status holds the new value before
            ' SetRowStyle reads it.
            .NotifyCurrentCellDirty(True)
            .CommitEdit(DataGridViewDataErrorContexts.Commit)
            SetRowStyle(.CurrentRow)
            ' Mono does not repaint a row for a new style by itself.
            .InvalidateRow(.CurrentRow.Index)
        End With
    End Sub

    ''' <summary>
    ''' Splits on CR and LF, then wraps at 80 characters. Each word counts its length plus one
    ''' space: ten 7-letter words reach 80, so an eleventh starts a new line. A word longer than 80
    ''' is not broken. Nothing returns "".
    ''' </summary>
    Private Function WordWrap(ByVal originalText As String) As String

        Dim addedText As New List(Of String)
        If originalText IsNot Nothing Then

            For Each line In originalText.Split(New String() {Environment.NewLine, ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.None)
                Dim newLine As New List(Of String)
                Dim runningLength As Integer = 0
                For Each word In line.Split(" "c)

                    Dim thisWordLength = Len(word)
                    If runningLength + thisWordLength > 80 Then
                        addedText.Add(Join(newLine.ToArray, " "))
                        newLine.Clear()
                        runningLength = 0
                    End If
                    newLine.Add(word)
                    runningLength += thisWordLength + 1
                Next

                addedText.Add(Join(newLine.ToArray(), " "))
            Next
        End If

        Return Join(addedText.ToArray, Environment.NewLine)

    End Function

    Private Sub ButtonPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrint.Click
        Dim ChecklistReport As New BEES_ChecklistReport(Me._Checklist)
        Dim PreviewDialog As New PrintPreviewForm
        PreviewDialog.Report = ChecklistReport
        PreviewDialog.Zoom = 0.85
        PreviewDialog.ShowDialog()
        PreviewDialog.Dispose()
    End Sub

    Private Sub DataGridViewChecklist_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewChecklist.CellEnter

        If e.RowIndex >= 0 Then
            With Me.DataGridViewChecklist

                ' Column 1 is Provision, since the ID column is hidden. The help text appears
                ' below that cell for 20 seconds.
                Dim cellRect = .GetCellDisplayRectangle(1, e.RowIndex, False)
                ToolTip1.Show(WordWrap(CType(.DataSource, BEES_Checklist)(e.RowIndex).Help_Text), Me, .Location.X + cellRect.Left + 20, .Location.Y + cellRect.Bottom + 30, 20000)

            End With
        End If

    End Sub

    Private Sub DataGridViewChecklist_CellLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewChecklist.CellLeave

        ToolTip1.Hide(Me)

    End Sub

    Private Sub DataGridViewChecklist_CellMouseEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewChecklist.CellMouseEnter
        If e.RowIndex >= 0 Then
            With Me.DataGridViewChecklist

                Dim cellRect = .GetCellDisplayRectangle(1, e.RowIndex, False)
                ToolTip1.Show(WordWrap(CType(.DataSource, BEES_Checklist)(e.RowIndex).Help_Text), Me, .Location.X + cellRect.Left + 20, .Location.Y + cellRect.Bottom + 30, 20000)
            End With
        End If

    End Sub

    Private Sub DataGridViewChecklist_CellMouseLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewChecklist.CellMouseLeave
        ToolTip1.Hide(Me)
    End Sub
End Class
