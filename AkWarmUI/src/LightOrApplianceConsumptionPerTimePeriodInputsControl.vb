' A user control that edits a list of per-time-period light or appliance consumption records in a
' grid, with one time-period combo box shared by every row. The data-source constructor removes
' entries that are not of the per-time-period type and adds an Electric record if the list ends up
' empty. It then binds a copied list to the binding source. Grid additions and deletions are
' copied back into the caller's list by index through ListChanged, so both lists must keep the
' same order. The units column is computed on demand from the commodity cell, and edits raise the
' inputs-changed event.
Imports AkWarmCalc

Public Class LightOrApplianceConsumptionPerTimePeriodInputsControl
    Inherits BaseUserControl

    ''' <summary>
    ''' Note that this datasource list will be populated by the objects added by users
    ''' </summary>
    ''' <remarks></remarks>
    Private _DataSource As ComponentModel.BindingList(Of LightOrApplianceConsumption)

    ''' <summary>
    ''' Designer constructor; it leaves _DataSource unset, and ListChanged relies on the other
    ''' constructor having set it before rows are added or deleted.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Construct a LightOrApplianceConsumptionPerTimePeriodInputsControl
    ''' </summary>
    ''' <param name="theDataSource">It is okay to pass in an empty list to populate</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal theDataSource As ComponentModel.BindingList(Of LightOrApplianceConsumption))

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddRowsThroughBindingSource(DataGridViewConsumptionDetails)
        ' The commodity combo shows each entry's Key and stores its Value in the cell, and
        ' CellValueNeeded compares that stored value against names such as "Electric".
        With CType(DataGridViewConsumptionDetails.Columns("ColumnCommodity"), DataGridViewComboBoxColumn)
            .DisplayMember = "Key"
            .ValueMember = "Value"
            .DataSource = AkWarmCalc.LightOrApplianceConsumption.ValidCommodityTypes()
        End With

        UI_Helpers.ListControl_SetEnumDatasource(ComboBoxTimePeriod, GetType(LightOrApplianceConsumption.TimePeriods), "", Nothing, True, Nothing, Nothing)

        _DataSource = theDataSource

        If theDataSource IsNot Nothing Then
            ' The index advances only when an item is kept, because RemoveAt shifts later items
            ' down. Example: [A, P, B] with A and B not per-time-period: x=0 removes A and stays
            ' 0, P is kept and x becomes 1, then B is removed, leaving [P].
            Dim x As Short = 0
            While x <= theDataSource.Count - 1
                If Not TypeOf theDataSource(x) Is LightOrApplianceConsumptionPerTimePeriod Then
                    theDataSource.RemoveAt(x)
                Else
                    x += 1S
                End If
            End While
            ' Ensures Item(0) exists, since the time-period selection below reads it.
            If theDataSource.Count = 0 Then
                Dim temp As LightOrApplianceConsumption = New LightOrApplianceConsumptionPerTimePeriod()
                temp.CommodityType = "Electric" 'make electric the default fuel selection type
                theDataSource.Add(temp)
            End If

            'doing this to set the selected time period for the ComboBoxTimePeriod form control
            UI_Helpers.ListControl_SetSelectedValue(ComboBoxTimePeriod, DirectCast(theDataSource.Item(0), LightOrApplianceConsumptionPerTimePeriod).TimePeriod)

            'adding the items from our theDataSource list to the BindingToLightOrApplianceConsumption datasource list
            BindingToLightOrApplianceConsumption.DataSource = theDataSource.Cast(Of LightOrApplianceConsumptionPerTimePeriod)().ToList
        End If

    End Sub


    Private Sub DataGridViewConsumptionDetails_CellValidating(ByVal sender As Object, ByVal e As DataGridViewCellValidatingEventArgs) Handles DataGridViewConsumptionDetails.CellValidating
        With DataGridViewConsumptionDetails
            If .Columns(e.ColumnIndex).Name = "ColumnConsumptionPerTimePeriod" Then
                ' Non-numeric text cancels validation and keeps focus in the cell. A zero or
                ' negative number only shows the error and beeps, and the value is still accepted.
                If IsNumeric(e.FormattedValue) = False Then
                    .Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "The consumption must be an amount greater than zero."
                    Beep()
                    e.Cancel = True
                ElseIf CType(e.FormattedValue, Single) <= 0.0F Then
                    .Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "The consumption must be an amount greater than zero."
                    Beep()
                Else
                    .Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = ""
                End If
            End If
        End With
    End Sub

    Private Sub DataGridViewConsumptionDetails_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewConsumptionDetails.CellValueChanged
        Try
            Dim col = DataGridViewConsumptionDetails.Columns("ColumnCommodity")
            ' The inputs-changed event is raised for a change in any column. Any exception here is
            ' swallowed.
            If col IsNot Nothing Then
                ' Invalidating the units cell makes the grid call CellValueNeeded again, so the
                ' unit text follows the new commodity.
                If e.ColumnIndex = col.Index Then
                    Me.DataGridViewConsumptionDetails.InvalidateCell(DataGridViewConsumptionDetails.Rows(e.RowIndex).Cells("ColumnUnits")) 'this will force the datagridview to refresh this columns values
                End If
                RaiseInputsChangedEvent()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DataGridViewConsumptionDetails_CellValueNeeded(sender As Object, e As DataGridViewCellValueEventArgs) Handles DataGridViewConsumptionDetails.CellValueNeeded
        Try
            ' Units is a derived column. "Hot_Water" gives Gallons, "Electric" gives kWh, and any
            ' other FuelType name gives MMBTU. An unrecognized name leaves e.Value unset, and any
            ' exception shows "?".
            If e.ColumnIndex = DataGridViewConsumptionDetails.Columns("ColumnUnits").Index Then
                Dim commodity = DataGridViewConsumptionDetails.Rows(e.RowIndex).Cells("ColumnCommodity").Value
                If commodity Is Nothing Then
                    e.Value = ""
                ElseIf commodity = "Hot_Water" Then
                    e.Value = "Gallons"
                ElseIf [Enum].GetNames(GetType(EnergyUtil.FuelType)).Contains(CStr(commodity)) Then
                    If commodity = "Electric" Then
                        e.Value = "kWh"
                    Else
                        e.Value = "MMBTU"
                    End If
                End If
            End If
        Catch ex As Exception
            e.Value = "?"
        End Try


    End Sub

    Private Sub DataGridViewConsumptionDetails_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridViewConsumptionDetails.CurrentCellDirtyStateChanged
        With DataGridViewConsumptionDetails
            ' Combo edits are committed as soon as the selection changes, so CellValueChanged runs
            ' immediately instead of when the cell loses focus.
            If .IsCurrentCellDirty Then
                ' This fires the cell value changed handler below.
                If .CurrentCell.EditType Is GetType(DataGridViewComboBoxEditingControl) Then
                    .CommitEdit(DataGridViewDataErrorContexts.Commit)
                End If
            End If
        End With
    End Sub


    ''' <summary>
    ''' Delete removes only the first selected row. The removal then reaches _DataSource through the
    ''' ListChanged handler.
    ''' </summary>
    Private Sub DataGridViewConsumptionDetailsEditingControl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        'Incorporate DEL key.
        If e.KeyCode = Keys.Delete AndAlso DataGridViewConsumptionDetails.SelectedRows.Count > 0 Then
            DataGridViewConsumptionDetails.Rows.Remove(DataGridViewConsumptionDetails.SelectedRows(0))
            e.Handled = True
        End If
    End Sub

    Private Sub DataGridViewConsumptionDetails_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DataGridViewConsumptionDetails.EditingControlShowing
        'Incorporate DEL key.
        RemoveHandler e.Control.KeyDown, AddressOf DataGridViewConsumptionDetailsEditingControl_KeyDown
        AddHandler e.Control.KeyDown, AddressOf DataGridViewConsumptionDetailsEditingControl_KeyDown
    End Sub

    Private Sub LightOrApplianceAnnualConsumptionInputsControl_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        ' Resizes the time-period combo against its label on every layout pass.
        UI_Helpers.AutoSizeControl(ComboBoxTimePeriod, LabelTimePeriod, False, Nothing)
    End Sub

    Private Sub ComboBoxTimePeriod_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboBoxTimePeriod.SelectedValueChanged
        ' Writes the chosen period into every row, so all records share one time period. The type
        ' checks skip this while the combo holds no enum value or before the binding source has
        ' its list.
        If TypeOf ComboBoxTimePeriod.SelectedValue Is LightOrApplianceConsumption.TimePeriods AndAlso TypeOf BindingToLightOrApplianceConsumption.DataSource Is List(Of LightOrApplianceConsumptionPerTimePeriod) Then
            For Each item In BindingToLightOrApplianceConsumption.DataSource
                item.TimePeriod = ComboBoxTimePeriod.SelectedValue
            Next
            RaiseInputsChangedEvent()
        End If
    End Sub

    Private Sub BindingToLightOrApplianceConsumption_AddingNew(sender As Object, e As System.ComponentModel.AddingNewEventArgs) Handles BindingToLightOrApplianceConsumption.AddingNew
        ' New grid rows take the current period. If no period is selected, e.NewObject stays unset
        ' and the binding source creates the item itself.
        If TypeOf ComboBoxTimePeriod.SelectedValue Is LightOrApplianceConsumption.TimePeriods Then
            Dim newRecord = New LightOrApplianceConsumptionPerTimePeriod
            newRecord.TimePeriod = ComboBoxTimePeriod.SelectedValue
            e.NewObject = newRecord
        End If
    End Sub

    ''' <summary>
    ''' Mirrors grid adds and deletes into the caller's list by position. This works only while
    ''' _DataSource matches the bound list one for one, which the constructor sets up by copying
    ''' after filtering. Other change types only raise the event.
    ''' </summary>
    Private Sub BindingToLightOrApplianceConsumption_ListChanged(sender As Object, e As ComponentModel.ListChangedEventArgs) Handles BindingToLightOrApplianceConsumption.ListChanged
        Select Case e.ListChangedType
            Case ComponentModel.ListChangedType.ItemAdded
                _DataSource.Insert(e.NewIndex, BindingToLightOrApplianceConsumption(e.NewIndex))
            Case ComponentModel.ListChangedType.ItemDeleted
                _DataSource.RemoveAt(e.NewIndex)
        End Select
        RaiseInputsChangedEvent()
    End Sub

End Class
