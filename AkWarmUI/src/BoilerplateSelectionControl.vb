' A WinForms user control that lists the boilerplate entries of one category in a grid with
' checkboxes and keeps a list of selected boilerplate IDs in step with those checkboxes. The
' constructor loads the library from a "Snippets" folder in the application's directory. Setting
' Category or SelectedBoilerplate rebuilds the grid from the library. Checkbox clicks are
' committed at once so that the value-changed handler adds or removes the row's ID. A refreshing
' flag stops that handler from reacting to the grid's own rebuild.
Imports BoilerplateLib

Public Class BoilerplateSelectionControl
    ''' <summary>
    ''' True only while RefreshBoilerplateList fills the grid, so CellValueChanged ignores the cell
    ''' writes made by the rebuild itself.
    ''' </summary>
    Private mRefreshing As Boolean = False
    Private mBoilerplateLibrary As BoilerplateLibrary
    ''' <summary>
    ''' Passed unchanged to GetBPfromCategory on each refresh.
    ''' </summary>
    Private mCategory As String = "None"
    ''' <summary>
    ''' Checkbox edits add to or remove from this same list instance, including one a caller
    ''' assigned.
    ''' </summary>
    Private mSelectedBoilerplate As New List(Of String)

    Protected ReadOnly Property BoilerplateLibrary() As BoilerplateLibrary
        Get
            Return mBoilerplateLibrary
        End Get
    End Property

    Public Property Category() As String
        Set(ByVal Value As String)
            mCategory = Value
            ' Setting the category rebuilds the grid at once, unless the library failed to load.
            RefreshBoilerplateList()
        End Set
        Get
            Return mCategory
        End Get
    End Property

    ''' <summary>
    ''' Hidden from the designer and never serialized, so the list is only assigned at runtime.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
<System.ComponentModel.Bindable(True)> _
  Public Property SelectedBoilerplate() As List(Of String)
        Set(ByVal value As List(Of String))
            mSelectedBoilerplate = value
            RefreshBoilerplateList()
        End Set
        Get
            Return mSelectedBoilerplate
        End Get
    End Property

    Private Sub RefreshBoilerplateList()
        ' The library is Nothing when the Snippets folder was missing, and the grid is then left
        ' as it was.
        If Not BoilerplateLibrary Is Nothing Then
            mRefreshing = True
            Dim ListToPopulate As List(Of Boilerplate) = BoilerplateLibrary.GetBPfromCategory(mCategory)
            With DataGridViewBoilerplate
                ' Only rows are cleared; selected IDs belonging to other categories stay in the
                ' list.
                .Rows.Clear()
                Dim intIndexLocation As Integer
                Dim drrowexisting As DataGridViewRow
                For Each bpItem In ListToPopulate
                    intIndexLocation = .Rows.Add()
                    drrowexisting = .Rows(intIndexLocation)
                    If Not SelectedBoilerplate Is Nothing Then
                        ' A row is ticked when its ID appears in the list, e.g. a list of "A" and
                        ' "C" ticks rows A and C and leaves B clear.
                        drrowexisting.Cells("ColumnCheckboxSelected").Value = SelectedBoilerplate.FindIndex(Function(x) x = bpItem.ID) >= 0
                    Else
                        drrowexisting.Cells("ColumnCheckboxSelected").Value = False
                    End If
                    drrowexisting.Cells("ColumnBoilerplateID").Value = bpItem.ID
                    drrowexisting.Cells("ColumnBoilerplateDescription").Value = bpItem.Title
                    drrowexisting = Nothing
                Next
            End With
            mRefreshing = False
        End If
    End Sub

    Private Sub DataGridViewBoilerplate_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewBoilerplate.CellValueChanged
        If Not mRefreshing Then
            With DataGridViewBoilerplate
                If .Columns(e.ColumnIndex).Name = "ColumnCheckboxSelected" Then
                    Dim selectedRow As DataGridViewRow = .Rows(e.RowIndex)
                    If selectedRow.Cells("ColumnCheckboxSelected").Value = True Then
                        ' Creates a fresh list when a caller had set the selection to Nothing.
                        If SelectedBoilerplate Is Nothing Then mSelectedBoilerplate = New List(Of String)
                        SelectedBoilerplate.Add(selectedRow.Cells("ColumnBoilerplateID").Value)
                    ElseIf Not SelectedBoilerplate Is Nothing Then
                        ' RemoveAll drops every copy of the ID, including duplicates added
                        ' earlier.
                        SelectedBoilerplate.RemoveAll(Function(x) x = selectedRow.Cells("ColumnBoilerplateID").Value)
                    End If
                End If
            End With
        End If
    End Sub

    Private Sub DataGridViewBoilerplate_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridViewBoilerplate.CurrentCellDirtyStateChanged
        Dim gridView As DataGridView = DataGridViewBoilerplate
        ' Checkbox cells raise CellValueChanged only after a commit, so committing here updates
        ' the selection on each click.
        If gridView.IsCurrentCellDirty Then
            ' This fires the cell value changed handler
            gridView.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    Private Function SelectedBoilerplateListIndex(ByVal BoilerplateID As String) As Int16
        ' Returns -1 when the ID is not in the list.
        Return SelectedBoilerplate.FindIndex(Function(x) x = BoilerplateID)
    End Function

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Dim BoilerplatePath As String = System.IO.Path.Combine(My.Application.Info.DirectoryPath, "Snippets")

        If My.Computer.FileSystem.DirectoryExists(BoilerplatePath) Then
            mBoilerplateLibrary = New BoilerplateLibrary(BoilerplatePath)
        Else
            ' The control still runs without a library; later refreshes simply do nothing.
            My.Application.Log.WriteEntry("Boilerplate library doesn't exist")
        End If
    End Sub 'New
End Class
