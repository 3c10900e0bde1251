Option Explicit On
Option Infer Off
Option Strict Off

Imports System.ComponentModel
Imports AkWarmCalc
Imports AkWarmUI.UI_Helpers

Public Class LightOrApplianceConsumptionPerUseInputsControl

    Private _DataSource As BindingList(Of LightOrApplianceConsumption)

#Region "Constructor"
    Public Sub New()
        Call InitializeComponent()
    End Sub
    ''' <summary>
    ''' The caller's list is changed in place: items that are not per-use are dropped, and an item
    ''' is added when the list is empty.
    ''' </summary>
    Public Sub New(theDataSource As BindingList(Of LightOrApplianceConsumption))
        Call InitializeComponent()
        Call AddRowsThroughBindingSource(DataGridViewConsumptionDetails)
        ' Set up Commodities column
        With DirectCast(DataGridViewConsumptionDetails.Columns("ColumnCommodity"), DataGridViewComboBoxColumn)
            .DisplayMember = "Key"
            .ValueMember = "Value"
            .DataSource = LightOrApplianceConsumption.ValidCommodityTypes()
        End With
        ' Set up the time period combobox
        ListControl_SetEnumDatasource(ComboBoxTimePeriod, GetType(LightOrApplianceConsumption.TimePeriods))

        Me._DataSource = theDataSource
        If theDataSource IsNot Nothing Then
            ' Make sure all items are LightOrApplianceConsumptionPerUse. This is only important if you are
            ' converting from another control that could have consumption per area
            Dim index As Int16 = 0
            ' The index only advances when nothing is removed, because RemoveAt shifts the next
            ' item down into the current slot.
            Do While index <= theDataSource.Count - 1
                If TypeOf (theDataSource(index)) IsNot LightOrApplianceConsumptionPerUse Then
                    theDataSource.RemoveAt(index)
                Else
                    index += 1
                End If
            Loop
            ' If nothing is in the DataSource, add one so that the control has values it can give the ComboBoxTimePeriod.
            If theDataSource.Count = 0 Then
                Dim newConsumption As New LightOrApplianceConsumptionPerUse
                newConsumption.CommodityType = "Electric"
                theDataSource.Add(newConsumption)
            End If
            ' theDataSource has at least one item. Give all values in the DataSource the same values.
            ListControl_SetSelectedValue(ComboBoxTimePeriod, DirectCast(theDataSource(0), LightOrApplianceConsumptionPerUse).TimePeriod)

            ' Every item is kept at one shared period and use count, so the first item speaks for
            ' all of them.
            NumericTextBoxUsesPerTimePeriod.Value = DirectCast(theDataSource(0), LightOrApplianceConsumptionPerUse).UsesPerTimePeriod
            ' Now the DataSource property is set, attach it to the UI controls.
            Me.BindingToLightOrApplianceConsumption.DataSource = theDataSource.Cast(Of LightOrApplianceConsumptionPerUse).ToList
        End If

    End Sub

#End Region

    Private Sub DataGridViewConsumptionDetails_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles DataGridViewConsumptionDetails.CellValidating
        With Me.DataGridViewConsumptionDetails
            If .Columns(e.ColumnIndex).Name = "ColumnConsumptionPerUse" Then
                ' IsNumeric runs first so that CSng below never sees text it cannot convert.
                If IsNumeric(e.FormattedValue) = False Then
                    .Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "The consumption must be an amount greater than zero."
                    Beep()
                    ' A non-numeric value cancels, which keeps the user in the cell. A zero or
                    ' negative value below only shows an error and still commits.
                    e.Cancel = True
                ElseIf CSng(e.FormattedValue) <= 0 Then
                    ' The consumption is negative or zero. This is only an issue for ColumnConsumption
                    .Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "The consumption must be an amount greater than zero."
                    Beep()
                Else
                    .Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = ""
                End If
            End If
        End With
    End Sub

    ' When a value is changed in DataGridViewConsumptionDetails, update the units.
    Private Sub DataGridViewConsumptionDetails_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewConsumptionDetails.CellValueChanged
        Try
            Dim colCommodity As DataGridViewColumn = Me.DataGridViewConsumptionDetails.Columns("ColumnCommodity")
            'If the commodity changed, update the units
            If colCommodity IsNot Nothing AndAlso e.ColumnIndex = colCommodity.Index Then
                ' The Units column has no data property, and the grid is in VirtualMode, so
                ' invalidating the cell makes CellValueNeeded supply the new unit.
                Me.DataGridViewConsumptionDetails.InvalidateCell(Me.DataGridViewConsumptionDetails.Rows(e.RowIndex).Cells("ColumnUnits"))
            End If
            ' Let other people know your value changed
            Me.RaiseInputsChangedEvent()
        Catch ex As Exception

        End Try

    End Sub

    ' The units should automatically adjust. This fills in the values
    Private Sub DataGridViewConsumptionDetails_CellValueNeeded(sender As Object, e As DataGridViewCellValueEventArgs) Handles DataGridViewConsumptionDetails.CellValueNeeded
        Try
            ' Was this for the units column
            If e.ColumnIndex = Me.DataGridViewConsumptionDetails.Columns("ColumnUnits").Index Then
                ' If there is nothing selected in the commodity, no units
                Dim selectedCommodity As Object = Me.DataGridViewConsumptionDetails.Rows(e.RowIndex).Cells("ColumnCommodity").Value
                ' A commodity that is neither Hot_Water nor a FuelType name leaves e.Value unset.
                If selectedCommodity Is Nothing Then
                    e.Value = "" ' No units, as there is no commodity selected
                ElseIf selectedCommodity = "Hot_Water" Then
                    e.Value = "Gallons"
                ElseIf System.Enum.GetNames(GetType(EnergyUtil.FuelType)).Contains(CStr(selectedCommodity)) Then
                    ' If it is electric, set to kilowatt-hours
                    If selectedCommodity = "Electric" Then
                        e.Value = "kWh"
                    Else
                        ' If it is natural gas or propane, set to MMBTU
                        e.Value = "MMBTU"
                    End If
                End If
            End If

        Catch ex As Exception
            ' Any failure, such as a missing column, shows "?" rather than throwing from a
            ' paint-time event.
            e.Value = "?"
        End Try

    End Sub

    Private Sub DataGridViewConsumptionDetails_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles DataGridViewConsumptionDetails.CurrentCellDirtyStateChanged
        With Me.DataGridViewConsumptionDetails
            ' Only combobox edits are committed at once. Text edits still commit when the cell is
            ' left.
            If .IsCurrentCellDirty AndAlso .CurrentCell.EditType Is GetType(System.Windows.Forms.DataGridViewComboBoxEditingControl) Then
                ' This fires the cell value changed, without this, you need to click out of the cell to fire the CellValueChanged event
                .CommitEdit(DataGridViewDataErrorContexts.Commit)
            End If
        End With
    End Sub

    ''' <summary>
    ''' This only acts when a whole row is selected, so Delete inside a text cell with no row
    ''' selected edits the text as usual.
    ''' </summary>
    Private Sub DataGridViewConsumptionDetailsEditingControl_KeyDown(sender As Object, e As KeyEventArgs)
        ' If Delete is pressed, this deletes the row
        If e.KeyCode = Keys.Delete AndAlso Me.DataGridViewConsumptionDetails.SelectedRows.Count > 0 Then
            'Remove the selected row
            Me.DataGridViewConsumptionDetails.Rows.Remove(Me.DataGridViewConsumptionDetails.SelectedRows(0))
            ' This stops the editing control from also handling the Delete key.
            e.Handled = True
        End If
    End Sub

    ' For Checking for delete when clicking delete while editing a cell (one click) 
    Private Sub DataGridViewConsumptionDetails_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles DataGridViewConsumptionDetails.EditingControlShowing
        ' For detecting the delete key
        RemoveHandler e.Control.KeyDown, AddressOf DataGridViewConsumptionDetailsEditingControl_KeyDown
        AddHandler e.Control.KeyDown, AddressOf DataGridViewConsumptionDetailsEditingControl_KeyDown
    End Sub

    Private Sub LightOrApplianceAnnualConsumptionInputsControl_Layout(sender As Object, e As LayoutEventArgs) Handles Me.Layout
        AutoSizeControl(Me.ComboBoxTimePeriod, LabelTimePeriod, False, Nothing)
    End Sub

    Private Sub ComboBoxTimePeriod_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboBoxTimePeriod.SelectedValueChanged
        ' Both checks fail while the binding source still holds the designer's Type and while the
        ' combobox is being filled, so nothing is written during setup.
        If TypeOf (Me.ComboBoxTimePeriod.SelectedValue) Is LightOrApplianceConsumption.TimePeriods AndAlso
            TypeOf (Me.BindingToLightOrApplianceConsumption.DataSource) Is List(Of LightOrApplianceConsumptionPerUse) Then
            ' Set the Time Period of each of the binding source to match the combobox
            For Each perTimePeriod As Object In DirectCast(Me.BindingToLightOrApplianceConsumption.DataSource, IEnumerable)
                ' Option Strict Off lets this late-bound set work on Object. It fails at run time
                ' if an item has no TimePeriod.
                perTimePeriod.TimePeriod = Me.ComboBoxTimePeriod.SelectedValue
            Next
            ' Send the change into the database.
            Me.RaiseInputsChangedEvent()
        End If
    End Sub

    Private Sub NumericTextBoxUsesPerTimePeriod_Validated(sender As Object, e As EventArgs) Handles NumericTextBoxUsesPerTimePeriod.Validated
        ' The change is applied on Validated, after focus leaves the box, not on every keystroke.
        If TypeOf (Me.BindingToLightOrApplianceConsumption.DataSource) Is List(Of LightOrApplianceConsumptionPerUse) Then
            ' Set the Uses Per Time Period of each of the binding source to match the number box
            For Each perTimePeriod As Object In DirectCast(Me.BindingToLightOrApplianceConsumption.DataSource, IEnumerable)
                perTimePeriod.UsesPerTimePeriod = NumericTextBoxUsesPerTimePeriod.Value
            Next
            ' Send the change into the database.
            Me.RaiseInputsChangedEvent()
        End If
    End Sub

    ''' <summary>
    ''' New rows take the current period and use count, so all items keep the same values.
    ''' </summary>
    Private Sub BindingToLightOrApplianceConsumption_AddingNew(sender As Object, e As System.ComponentModel.AddingNewEventArgs) Handles BindingToLightOrApplianceConsumption.AddingNew
        If TypeOf (ComboBoxTimePeriod.SelectedValue) Is LightOrApplianceConsumption.TimePeriods Then
            Dim newLighting As New LightOrApplianceConsumptionPerUse
            newLighting.TimePeriod = CInt(ComboBoxTimePeriod.SelectedValue) ' This is the selected value.
            newLighting.UsesPerTimePeriod = CSng(NumericTextBoxUsesPerTimePeriod.Value)
            e.NewObject = newLighting
        End If
    End Sub

    ''' <summary>
    ''' The binding source holds a separate list built by ToList, so adds and deletes are copied
    ''' into _DataSource at the same index. Edits need no copy, because both lists hold the same
    ''' item objects. The indexes line up only while both lists keep the same order.
    ''' </summary>
    Private Sub BindingToLightOrApplianceConsumption_ListChanged(sender As Object, e As ListChangedEventArgs) Handles BindingToLightOrApplianceConsumption.ListChanged
        Select Case e.ListChangedType
            Case ListChangedType.ItemAdded
                ' A new item was added in the bindingsource. Add it to the data source
                ' This is always invoked before the new default value is set.
                Me._DataSource.Insert(e.NewIndex, DirectCast(Me.BindingToLightOrApplianceConsumption.Item(e.NewIndex), LightOrApplianceConsumption))
            Case ListChangedType.ItemChanged
            Case ListChangedType.ItemDeleted
                ' An item was removed from the BingdingSource. Remove it from the data source
                Me._DataSource.RemoveAt(e.NewIndex)
        End Select
        ' This is raised for every list change, including item edits.
        RaiseInputsChangedEvent()
    End Sub
End Class
