''' <summary>Lists named debug values (AddMessage) in a two-column grid.</summary>
Public Class DebugDialog
    Inherits Form

    ''' <summary>
    ''' Rows size to all of their cells, so long values that wrap in column 1 make their rows
    ''' taller.
    ''' </summary>
    Private ReadOnly GridMessages As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
        .RowHeadersVisible = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill, .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells}

    Public Sub New()
        GridMessages.Columns.Add("ItemName", "Item")
        GridMessages.Columns.Add("ItemValue", "Value")
        GridMessages.Columns(1).DefaultCellStyle.WrapMode = DataGridViewTriState.True
        ' The other column keeps the default weight of 100, so the value column gets about three
        ' quarters of the width.
        GridMessages.Columns(1).FillWeight = 300
        Controls.Add(GridMessages)
        Font = New Font("Tahoma", 9.0!)
        Size = New Size(700, 500)
        StartPosition = FormStartPosition.CenterParent
        Text = "Debug Information"
    End Sub

    Public Sub AddMessage(ByVal ItemName As String, ByVal ItemValue As Object)
        ' Rows are appended in call order, and repeated names are not merged. A Nothing value is
        ' shown as empty text.
        GridMessages.Rows.Add(ItemName, If(ItemValue Is Nothing, "", ItemValue.ToString))
    End Sub
End Class
