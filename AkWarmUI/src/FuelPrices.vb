' A grid lists fuel price entries and lets the user edit only the user price. The caller assigns
' FuelPriceList before the form loads. Load builds four columns bound to entry properties, then
' sets the list as the data source, which raises DataSourceChanged to flag entries whose price is
' zero or less. CellValidating checks typed user prices with IsValidPrice. SelectionChanged keeps
' the current cell in the user price column, and DataError turns conversion failures into a beep.
Imports AkWarmCalc

Public Class FuelPrices
    ''' <summary>
    ''' The list starts empty, so a grid loaded without an assigned list simply shows no rows.
    ''' </summary>
    Private _FuelPriceList As New List(Of FuelPriceEntry)

    ''' <summary>
    ''' Load binds whatever list is here at that moment. Replacing the list later does not rebind
    ''' the grid.
    ''' </summary>
    Public Property FuelPriceList As List(Of FuelPriceEntry)
        Get
            Return _FuelPriceList
        End Get
        Set(ByVal value As List(Of FuelPriceEntry))
            _FuelPriceList = value
        End Set
    End Property

    ' ***** FuelPrices_Load ****************************************************
    Private Sub FuelPrices_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' This custom format shows a currency sign, thousands separators and two decimals, so
        ' 1234.5 displays as "$1,234.50". IsValidPrice strips the "$" again on input.
        Const cPriceFormatString As String = "$#,##0.00"

        With DataGridViewPrices
            ' Without this, the row ErrorText set by the handlers below would not show as an icon
            ' in the row header.
            .ShowRowErrors = True

            ' The columns are defined below rather than generated from the data source
            .AutoGenerateColumns = False

            Dim theLabelColumn As New DataGridViewTextBoxColumn()
            With theLabelColumn
                .Name = "LabelColumn"
                .DataPropertyName = "Label"
                .HeaderText = "Fuel Type"
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                .ReadOnly = True
            End With
            .Columns.Add(theLabelColumn)

            Dim theLibraryPriceColumn As New DataGridViewTextBoxColumn()
            With theLibraryPriceColumn
                .Name = "LibraryPriceColumn"
                .DataPropertyName = "LibraryPrice"
                ' vbCrLf splits the header over two lines to keep the column narrow.
                .HeaderText = "Library" & vbCrLf & "Price"
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                With .DefaultCellStyle
                    .Format = cPriceFormatString
                    .Alignment = DataGridViewContentAlignment.MiddleRight
                End With
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .ReadOnly = True
            End With
            .Columns.Add(theLibraryPriceColumn)

            Dim theUserPriceColumn As New DataGridViewTextBoxColumn()
            With theUserPriceColumn
                .Name = "UserPriceColumn"
                .DataPropertyName = "UserPrice"
                .HeaderText = "User" & vbCrLf & "Price"
                ' Fill gives this column the leftover width. It is the only column without
                ' ReadOnly, so it is the only editable one.
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                With .DefaultCellStyle
                    .Format = cPriceFormatString
                    .Alignment = DataGridViewContentAlignment.MiddleRight
                End With
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            End With
            .Columns.Add(theUserPriceColumn)

            Dim theNormalizedPriceColumn As New DataGridViewTextBoxColumn()
            With theNormalizedPriceColumn
                .Name = "NormalizedPriceColumn"
                .DataPropertyName = "PricePerMMBTU"
                .HeaderText = "$/MMBTU"
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                With .DefaultCellStyle
                    .Format = cPriceFormatString
                    .Alignment = DataGridViewContentAlignment.MiddleRight
                End With
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .ReadOnly = True
            End With
            .Columns.Add(theNormalizedPriceColumn)

            ' The data source is set last, after the columns exist and auto-generation is off, so
            ' bound columns are not duplicated. Setting it raises DataSourceChanged.
            .DataSource = FuelPriceList
        End With

    End Sub
    ' ***** CellValidating Handler *********************************************
    Private Sub DataGridViewPrices_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles DataGridViewPrices.CellValidating
        ' FormattedValue is the text as typed, before it is parsed into the bound property.
        Dim theFormattedValue As Object = e.FormattedValue
        If DataGridViewPrices.Columns(e.ColumnIndex).Name = "UserPriceColumn" Then
            ' For example, "$2.75" passes, and a blank passes when the row has a library price. A
            ' blank with no library price gets an error but may be left. "0" or "abc" gets an
            ' error and blocks leaving the cell.
            If IsValidPrice(theFormattedValue) OrElse
                   (DataGridViewPrices.Rows(e.RowIndex).Cells("LibraryPriceColumn").Value IsNot Nothing And
                    theFormattedValue = "") Then
                'The cell value is valid, clear any error message and return to normal color (this removes the red exclamation point):
                DataGridViewPrices.Rows(e.RowIndex).ErrorText = ""
                ' The cell's fore color is reset to the grid default, undoing the red set on an
                ' earlier failure.
                DataGridViewPrices.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.ForeColor = DataGridViewPrices.DefaultCellStyle.ForeColor
            Else
                ' The cell value is invalid.
                If theFormattedValue = "" Then
                    'An empty price: show the error but let the user leave the cell.
                    DataGridViewPrices.Rows(e.RowIndex).ErrorText = "The price must be an amount greater than zero."
                    DataGridViewPrices.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.ForeColor = Drawing.Color.Red
                Else
                    'Show a red exclamation point and keep the user in the cell:
                    DataGridViewPrices.Rows(e.RowIndex).ErrorText = "The price must be an amount greater than zero."
                    DataGridViewPrices.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.ForeColor = Drawing.Color.Red

                    Beep()
                    ' Cancel keeps focus in the cell until the text is valid or the edit is
                    ' abandoned with Esc.
                    e.Cancel = True
                End If
            End If
        End If
    End Sub

    ' ***** SelectionChanged handler *****************************************
    Private Sub DataGridViewPrices_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridViewPrices.SelectionChanged
        With DataGridViewPrices
            'Allow only the ability to edit the price on this form.  Don't want the pesky user
            'deleting rows when the mouse moves over it.
            If .CurrentCell IsNot Nothing AndAlso .CurrentCell.ColumnIndex <> .Columns.Item("UserPriceColumn").Index Then
                ' CurrentRow is not Nothing here because CurrentCell is not Nothing. Moving the
                ' current cell to the price column keeps keyboard edits on the only editable
                ' column.
                .CurrentCell = .CurrentRow.Cells("UserPriceColumn")
            End If

            'Celebrate the Windows 95 UI philosophy of making a difference between
            'selecting and using something by preventing selection.
            If .SelectedCells.Count > 0 Then .ClearSelection()
        End With
    End Sub

    ' ***** CellEnter **********************************************************
    Private Sub DataGridViewPrices_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewPrices.CellEnter
        With DataGridViewPrices
        End With
    End Sub

    ' ***** DataError handler **********************************************************
    Private Sub DataGridViewPrices_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles DataGridViewPrices.DataError
        ' This runs when a value cannot be committed to the bound property. Handling the event
        ' replaces the grid's default error dialog with a beep.
        Beep()
        e.Cancel = True
    End Sub

    ' ***** DataSource Changed *************************************************
    Private Sub DataGridViewPrices_DataSourceChanged(sender As Object, e As EventArgs) Handles DataGridViewPrices.DataSourceChanged
        ' This check runs on each DataSource assignment, flagging rows whose entry Price is 0 or
        ' less. The icon stays until CellValidating clears it after a valid entry.
        For Each theRow As DataGridViewRow In DataGridViewPrices.Rows
            If CType(theRow.DataBoundItem, FuelPriceEntry).Price <= 0 Then
                theRow.ErrorText = "The price must be an amount greater than zero."
            End If
        Next
    End Sub

    ' ***** IsValidPrice ******************************************************
    Private Function IsValidPrice(ByVal thePrice As Object) As Boolean
        Dim theSingle As Single

        ' Single.TryParse uses the current culture and accepts thousands separators, so
        ' "$1,234.00" gives 1234 and is valid. "-1" parses but is rejected as not above zero.
        ' "abc" fails to parse.
        If Single.TryParse(thePrice.ToString.Replace("$", ""), theSingle) Then
            If theSingle <= 0 Then
                Return False
            Else
                Return True
            End If
        Else
            Return False
        End If
    End Function
End Class
