Imports System.ComponentModel
Imports AkWarmCalc
Public Class RepairMeasuresControl
    ''' <summary>
    ''' Starts as an empty list so the getter never returns Nothing before a list is assigned.
    ''' </summary>
    Private _Datasource As New List(Of MiscImpRec)

    Public Sub New()
        InitializeComponent()
        AddRowsThroughBindingSource(DataGridViewIRMs)
    End Sub

    ''' <summary>
    ''' Hidden from the designer and its serialization, so the list is only supplied at run time.
    ''' </summary>
    <Browsable(False)>
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public Property Datasource As List(Of MiscImpRec)
        Set(value As List(Of MiscImpRec))
            _Datasource = value
            ' Rebinding the binding source makes the grid show the newly assigned list.
            BindingSourceIRMs.DataSource = _Datasource
        End Set
        Get
            Return _Datasource
        End Get
    End Property

    Private Sub DataGridViewIRMs_EditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs) Handles _
        DataGridViewIRMs.EditingControlShowing
        ' The grid reuses editing controls, so removing first keeps the handler from being
        ' attached more than once.
        RemoveHandler e.Control.KeyDown, AddressOf Control_KeyDown
        AddHandler e.Control.KeyDown, AddressOf Control_KeyDown
    End Sub

    Private Sub Control_KeyDown(sender As Object, e As KeyEventArgs)
        ' Only the first selected row is removed.
        If e.KeyCode = Keys.Delete AndAlso DataGridViewIRMs.SelectedRows.Count > 0 Then
            DataGridViewIRMs.Rows.Remove(DataGridViewIRMs.SelectedRows(0))
            e.Handled = True
        End If
    End Sub
    Private Sub DataGridViewIRMs_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles _
        DataGridViewIRMs.DataError
        ' Handling the error replaces the grid's default error dialog with a beep, and cancelling
        ' rejects the bad entry.
        Beep()
        e.Cancel = True
    End Sub
End Class
