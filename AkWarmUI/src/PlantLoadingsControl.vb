' Shows a PlantLoadings object in one grid that switches between its existing and retrofit load
' lists by tab, with a label for the selected list's load sum. Setting DataSource rebinds
' PlantLoadsBindingSource. Selecting a tab moves the shared panel onto that page and rebinds the
' grid's DataMember and the label. A percent edit passes through CellValidating, then CellParsing,
' then CellEndEdit, which recolours the sum. After binding, the control resizes to fit the rows
' and shows the retrofit tab only when retrofit loads exist.
Imports AkWarmCalc
Imports Microsoft.VisualBasic

Public Class PlantLoadingsControl
    Inherits BaseUserControl

#Region " Declarations "

    ''' <summary>
    ''' Starts as an empty PlantLoadings, so DataSource returns an object even before a caller
    ''' assigns one.
    ''' </summary>
    Private _DataSource As New PlantLoadings

#End Region

#Region " Constructors "

    Public Sub New()
        InitializeComponent()
        ' The columns come from the designer. With auto-generation off, no extra properties appear
        ' as columns.
        PlantLoadsGridView.AutoGenerateColumns = False
        SetupHandlers()
        DefaultHelpTopic = "htg-cool"
    End Sub

#End Region

#Region " Public Properties "

    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Property DataSource() As PlantLoadings
        Set(ByVal value As PlantLoadings)
            ' Nothing is replaced by an empty PlantLoadings, so later reads of the sums and of
            ' RetrofitPlantLoads.Count have an object to use.
            If Not value Is Nothing Then
                _DataSource = value
            Else
                _DataSource = New PlantLoadings
            End If
            PlantLoadsBindingSource.DataSource = _DataSource
        End Set
        Get
            Return _DataSource
        End Get
    End Property

#End Region

#Region " Data Grid Stuff "

    Private Sub PlantLoadsGridView_CellParsing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellParsingEventArgs) Handles PlantLoadsGridView.CellParsing
        ' Only the percent column is handled here: "25%" becomes the Single 25. If the text does
        ' not parse, ParsingApplied stays False and the grid's own parsing runs.
        If e.ColumnIndex = LoadPercentDataGridViewTextBoxColumn.Index Then
            Dim PercentValue As Single
            If Single.TryParse(Replace(e.Value.ToString, "%", ""), PercentValue) Then
                e.Value = PercentValue
                e.ParsingApplied = True
            End If
        End If
    End Sub

    Private Sub PlantLoadsGridView_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles PlantLoadsGridView.EditingControlShowing
        With e.Control
            ' Removes the "%" and spaces left by the cell format, so the editor holds just the
            ' number: "40%" becomes "40".
            .Text = .Text.Trim("%"c, " "c)
        End With
    End Sub

    Private Sub PlantLoadsGridView_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles PlantLoadsGridView.CellEndEdit
        ' cause the sum line to recalculate
        LabelLoadSum.DataBindings(0).ReadValue()
        ' The colour is decided from the sum of the list on the visible tab. For example, 60 plus
        ' 40 gives 100 and black, while 60 plus 30 gives 90 and red.
        Dim LoadSum As Single
        If TabControlPlants.SelectedTab Is TabPageRetrofit Then
            LoadSum = DataSource.RetrofitPlantLoadSum
        Else
            LoadSum = DataSource.ExistingPlantLoadSum
        End If
        If LoadSum = 100.0F Then
            LabelLoadSum.ForeColor = Drawing.Color.Black
        Else
            LabelLoadSum.ForeColor = Drawing.Color.Red
        End If
        ValidateControlInputs(PlantLoadsBindingSource, False)
    End Sub

    Private Sub GridView_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles PlantLoadsGridView.CellValidating
        If e.ColumnIndex = LoadPercentDataGridViewTextBoxColumn.Index Then
            Dim LoadPercent As Single
            ' Rejects text that is not a number once "%" is removed, and any value below 0 or
            ' above 100. Setting Cancel keeps the user in the cell.
            If Not Single.TryParse(Replace(e.FormattedValue.ToString, "%", ""), LoadPercent) OrElse LoadPercent < 0.0 OrElse LoadPercent > 100.0 Then
                Beep()
                MsgBox("Every load percent must be greater than or equal to zero.", vbOKOnly Or vbApplicationModal, "Plant Loads")
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub GridView_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PlantLoadsGridView.SelectionChanged
        Dim GridView As DataGridView = CType(sender, DataGridView)
        ' Moves the current cell to the percent column of the same row, then clears any highlight.
        If GridView.CurrentCell IsNot Nothing AndAlso GridView.CurrentCell.ColumnIndex <> LoadPercentDataGridViewTextBoxColumn.Index Then
            GridView.CurrentCell = GridView.CurrentRow.Cells(LoadPercentDataGridViewTextBoxColumn.Index)
        End If
        If GridView.SelectedCells.Count > 0 Then
            GridView.ClearSelection()
        End If
    End Sub

    Private Sub PlantLoadsGridView_DataBindingComplete(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles PlantLoadsGridView.DataBindingComplete
        ResizeToFitRows()
    End Sub

    Private Sub ResizeToFitRows()
        ' Starts at 2 and adds the header height and every row height. For example, a 20 header
        ' plus three 22 rows gives 88. When the grid's height differs from that total, the
        ' control's own height changes by the difference.
        Dim ControlHeight As Integer = 2
        With PlantLoadsGridView
            ControlHeight += .ColumnHeadersHeight
            For Each Row As DataGridViewRow In .Rows
                ControlHeight += Row.Height
            Next
        End With
        If PlantLoadsGridView.Height <> ControlHeight Then
            Height += -PlantLoadsGridView.Height + ControlHeight
            TabControlPlants.Refresh()
        End If

        ' toggle the retrofit tab's visibility
        If DataSource.RetrofitPlantLoads.Count = 0 Then
            ' Removes the retrofit tab when there are no retrofit loads and adds it back once some
            ' exist. The Contains checks stop a second removal or a duplicate page.
            If TabControlPlants.TabPages.Contains(TabPageRetrofit) Then
                TabControlPlants.TabPages.Remove(TabPageRetrofit)
            End If
        ElseIf Not TabControlPlants.TabPages.Contains(TabPageRetrofit) Then
            TabControlPlants.TabPages.Add(TabPageRetrofit)
        End If
    End Sub

    Private Sub TabControlPlants_Selected(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlEventArgs) Handles TabControlPlants.Selected
        ' A single panel holding the grid and the label moves onto whichever page is selected.
        ' Page 0 binds the existing list and page 1 the retrofit list. Each time, the label
        ' binding is rebuilt with the format "0\%", which shows 100 as "100%".
        PanelPlantLoads.Parent = e.TabPage
        Select Case e.TabPageIndex
            Case 0
                PlantLoadsGridView.DataMember = "ExistingPlantLoads"
                LabelLoadSum.DataBindings.Clear()
                LabelLoadSum.DataBindings.Add("Text", PlantLoadsBindingSource, "ExistingPlantLoadSum", True, DataSourceUpdateMode.Never, "", "0\%")
                Add_Control_BindingComplete_Handler(LabelLoadSum)
            Case 1
                PlantLoadsGridView.DataMember = "RetrofitPlantLoads"
                LabelLoadSum.DataBindings.Clear()
                LabelLoadSum.DataBindings.Add("Text", PlantLoadsBindingSource, "RetrofitPlantLoadSum", True, DataSourceUpdateMode.Never, "", "0\%")
                Add_Control_BindingComplete_Handler(LabelLoadSum)
            Case Else
                MsgBox("Unexpected Plants Load Tab Selected")
        End Select
    End Sub

#End Region

End Class
