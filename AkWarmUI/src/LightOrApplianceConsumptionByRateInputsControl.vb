''' <summary>
''' Edits a list of by-rate light or appliance consumers in a grid, where every row shares one time
''' period and one hours-on value. The constructor drops any item that is not by-rate from the
''' caller's list and adds a natural gas item if the list ends up empty. It then binds a separate
''' List holding the same items to the binding source, and ListChanged copies adds and deletes back
''' into the caller's list. The time period combo and hours box write their values onto every bound
''' item, and ValidateHoursOnPerTimePeriod shows an error when the hours exceed the length of the
''' period. Cell edits and list changes raise the inputs-changed event.
''' </summary>
Public Class LightOrApplianceConsumptionByRateInputsControl
    ''' <summary>
    ''' Keeps the caller's list, because the grid is bound to a separate List built by Cast and
    ''' ToList. ListChanged updates this list so the two stay in line by index.
    ''' </summary>
    Private _DataSource As System.ComponentModel.BindingList(Of AkWarmCalc.LightOrApplianceConsumption)
    ''' <summary>
    ''' Only builds the controls, so no data is bound and _DataSource stays Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal theDataSource As System.ComponentModel.BindingList(Of AkWarmCalc.LightOrApplianceConsumption))
        InitializeComponent()
        UI_Helpers.AddRowsThroughBindingSource(DataGridViewConsumptionDetails)

        'Initialize Commodity Column in our DataGridView
        Dim colCommodity As DataGridViewComboBoxColumn
        colCommodity = CType(Me.DataGridViewConsumptionDetails.Columns("ColumnCommodity"), DataGridViewComboBoxColumn)
        ' The combo shows each entry's Key and stores its Value in the cell, and CellValueNeeded
        ' reads that stored value to pick the units.
        colCommodity.DisplayMember = "Key"
        colCommodity.ValueMember = "Value"

        colCommodity.DataSource = AkWarmCalc.LightOrApplianceConsumption.ValidCommodityTypes

        'Populate our Time Periods into our Combobox
        UI_Helpers.ListControl_SetEnumDatasource(ComboBoxTimePeriod, GetType(AkWarmCalc.LightOrApplianceConsumption.TimePeriods), "", Nothing, True, Nothing, Nothing)

        _DataSource = theDataSource

        If Not theDataSource Is Nothing Then
            'Validate all conumers in our passed list
            Dim i As Int16 = 0
            ' i only moves forward when an item is kept, because RemoveAt shifts the next item
            ' into slot i. For [ByRate, Other, ByRate], i=0 keeps the first item, i=1 removes
            ' Other, and i=1 then keeps the last item.
            Do While i <= theDataSource.Count - 1
                If TypeOf theDataSource(CInt(i)) Is AkWarmCalc.LightOrApplianceConsumptionByRate Then
                    'Good to go
                    i += 1S
                Else
                    'Remove it from our list
                    theDataSource.RemoveAt(i)
                End If
            Loop
            ' Makes sure theDataSource(0) exists for the reads just below and that the grid starts
            ' with at least one row.
            If theDataSource.Count = 0 Then
                'We got an empty List
                Dim aConsumer As AkWarmCalc.LightOrApplianceConsumption = New AkWarmCalc.LightOrApplianceConsumptionByRate
                aConsumer.CommodityType = AkWarmCalc.EnergyUtil.FuelType.Natural_Gas.ToString
                theDataSource.Add(aConsumer)
            End If
            ' The first item seeds the shared controls, and any other period or hours values are
            ' overwritten once either control changes.
            UI_Helpers.ListControl_SetSelectedValue(Me.ComboBoxTimePeriod, CType(theDataSource(0), AkWarmCalc.LightOrApplianceConsumptionByRate).TimePeriod)
            Me.NumericTextBoxHoursOnPerTimePeriod.Value = CType(theDataSource(0), AkWarmCalc.LightOrApplianceConsumptionByRate).HoursOnPerTimePeriod

            'Hook up our Grid and Textbox controls with our datasource
            Me.BindingToLightOrApplianceConsumption.DataSource = theDataSource.Cast(Of AkWarmCalc.LightOrApplianceConsumptionByRate)().ToList
        End If
    End Sub
    Private Sub DataGridViewConsumptionDetails_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DataGridViewConsumptionDetails.CellValidating
        'Validate that the consumption being entered is valid
        With Me.DataGridViewConsumptionDetails
            ' Input that is not numeric cancels the edit and keeps the user in the cell, while a
            ' number of zero or less only shows the error and beeps, so that value is still
            ' accepted.
            If .Columns(e.ColumnIndex).Name = "ColumnConsumptionPerTimePeriod" Then
                If Not IsNumeric(e.FormattedValue) Then
                    .Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "The consumption must be an amount greater than zero."
                    Beep()
                    e.Cancel = True
                ElseIf CSng(e.FormattedValue) <= 0 Then
                    .Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "The consumption must be an amount greater than zero."
                    Beep()
                Else
                    .Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = ""  'cause it to go away
                End If
            End If

            ' Same checks as above, except that zero is allowed here.
            If .Columns(e.ColumnIndex).Name = "ColumnConsumptionWhenOff" Then
                If Not IsNumeric(e.FormattedValue) Then
                    .Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "The consumption must be an amount greater than or equal to zero."
                    Beep()
                    e.Cancel = True
                ElseIf CSng(e.FormattedValue) < 0 Then
                    .Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "The consumption must be an amount greater than or equal to zero."
                    Beep()
                Else
                    .Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = ""  'cause it to go away
                End If
            End If
        End With
    End Sub

    Private Sub DataGridViewConsumptionDetails_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewConsumptionDetails.CellValueChanged
        ' Any exception is swallowed, so RaiseInputsChangedEvent is skipped if an earlier step
        ' throws.
        Try
            'See if we changed our commodity type
            Dim commodityColumn As DataGridViewColumn = Me.DataGridViewConsumptionDetails.Columns("ColumnCommodity")
            If Not commodityColumn Is Nothing Then
                ' Units are supplied through CellValueNeeded, so invalidating the cell makes the
                ' grid ask again for the new commodity.
                If e.ColumnIndex = commodityColumn.Index Then
                    'Update the UOM
                    Me.DataGridViewConsumptionDetails.InvalidateCell(Me.DataGridViewConsumptionDetails.Rows(e.RowIndex).Cells("ColumnUnits"))
                End If
            End If
            RaiseInputsChangedEvent()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub DataGridViewConsumptionDetails_CellValueNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValueEventArgs) Handles DataGridViewConsumptionDetails.CellValueNeeded
        Try
            ' Chooses the units text: a null commodity gives "", "Hot_Water" gives Gal/min,
            ' "Electric" gives Watts, and any other FuelType name such as "Natural_Gas" gives
            ' BTU/hr. A value that matches none of these leaves e.Value unset, and any exception
            ' shows "?".
            If e.ColumnIndex = DataGridViewConsumptionDetails.Columns("ColumnUnits").Index Then
                'Populate the units based on the commodity type
                Dim commodityKey As Object = DataGridViewConsumptionDetails.Rows(e.RowIndex).Cells("ColumnCommodity").Value
                If commodityKey Is Nothing Then
                    e.Value = ""
                ElseIf commodityKey = "Hot_Water" Then
                    e.Value = "Gal/min"
                ElseIf [Enum].GetNames(GetType(AkWarmCalc.EnergyUtil.FuelType)).Contains(CStr(commodityKey)) Then
                    If commodityKey = "Electric" Then
                        e.Value = "Watts"
                    Else
                        e.Value = "BTU/hr"
                    End If
                End If
            End If
        Catch ex As Exception
            e.Value = "?"
        End Try
    End Sub

    Private Sub DataGridViewConsumptionDetails_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridViewConsumptionDetails.CurrentCellDirtyStateChanged
        With DataGridViewConsumptionDetails
            ' Commits combo edits as soon as a choice is made, so CellValueChanged fires at once
            ' and the units refresh without leaving the cell.
            If .IsCurrentCellDirty AndAlso _
             .CurrentCell.EditType Is GetType(DataGridViewComboBoxEditingControl) Then
                .CommitEdit(DataGridViewDataErrorContexts.Commit)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Attached to the editing control, so Delete removes the first selected row only when a row is
    ''' selected, and Handled stops the control from treating the key as well.
    ''' </summary>
    Private Sub DataGridViewConsumptionDetailsEditingControl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Delete Then
            If DataGridViewConsumptionDetails.SelectedRows.Count > 0 Then
                DataGridViewConsumptionDetails.Rows.Remove(Me.DataGridViewConsumptionDetails.SelectedRows(0))
                e.Handled = True
            End If
        End If
    End Sub


    Private Sub DataGridViewConsumptionDetails_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DataGridViewConsumptionDetails.EditingControlShowing
        ' The grid reuses editing controls, so removing the handler before adding it keeps it from
        ' being attached more than once.
        RemoveHandler e.Control.KeyDown, AddressOf DataGridViewConsumptionDetailsEditingControl_KeyDown
        AddHandler e.Control.KeyDown, AddressOf DataGridViewConsumptionDetailsEditingControl_KeyDown
    End Sub

    Private Sub LightOrApplianceAnnualConsumptionInputsControl_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        UI_Helpers.AutoSizeControl(Me.ComboBoxTimePeriod, Me.LabelTimePeriod, False, Nothing)
    End Sub

    Private Sub ComboBoxTimePeriod_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxTimePeriod.SelectedValueChanged
        ' Acts only when a real period is selected and the binding source holds the List set up by
        ' the constructor. With the parameterless constructor or a null list, nothing happens.
        If TypeOf ComboBoxTimePeriod.SelectedValue Is AkWarmCalc.LightOrApplianceConsumption.TimePeriods AndAlso _
           TypeOf BindingToLightOrApplianceConsumption.DataSource Is System.Collections.Generic.List(Of AkWarmCalc.LightOrApplianceConsumptionByRate) Then
            'Gotta update our data
            For Each aConsumer As Object In BindingToLightOrApplianceConsumption.DataSource
                ' aConsumer is typed Object, so this property assignment is resolved at run time.
                aConsumer.TimePeriod = ComboBoxTimePeriod.SelectedValue
            Next

            ' The result is ignored, so the period is still applied and the event still raised
            ' when the hours exceed the new limit.
            ValidateHoursOnPerTimePeriod()
            Me.RaiseInputsChangedEvent()
        End If
    End Sub

    Private Sub BindingToLightOrApplianceConsumption_AddingNew(ByVal sender As Object, ByVal e As System.ComponentModel.AddingNewEventArgs) Handles BindingToLightOrApplianceConsumption.AddingNew
        'We're adding a new Consumption item
        If TypeOf ComboBoxTimePeriod.SelectedValue Is AkWarmCalc.LightOrApplianceConsumption.TimePeriods Then
            ' New rows take the shared period and hours so they match the existing rows. With no
            ' period selected, NewObject stays unset and the binding source makes the item itself.
            Dim aConsumer As New AkWarmCalc.LightOrApplianceConsumptionByRate
            aConsumer.TimePeriod = CType(CType(ComboBoxTimePeriod.SelectedValue, Integer), AkWarmCalc.LightOrApplianceConsumption.TimePeriods)
            aConsumer.HoursOnPerTimePeriod = CSng(NumericTextBoxHoursOnPerTimePeriod.Value)
            e.NewObject = aConsumer
        End If
    End Sub

    Private Sub BindingToLightOrApplianceConsumption_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles BindingToLightOrApplianceConsumption.ListChanged
        Select Case e.ListChangedType
            ' NewIndex is the position in the bound List. Inserting at the same position keeps
            ' both lists aligned, which the delete case relies on, so deleting bound row 2 removes
            ' _DataSource(2).
            Case Is = System.ComponentModel.ListChangedType.ItemAdded
                'We've got a new object
                _DataSource.Insert(e.NewIndex, CType(BindingToLightOrApplianceConsumption(e.NewIndex), AkWarmCalc.LightOrApplianceConsumption))
            Case Is = System.ComponentModel.ListChangedType.ItemDeleted
                _DataSource.RemoveAt(e.NewIndex)
        End Select
        ' Raised for every kind of list change, not just adds and deletes.
        RaiseInputsChangedEvent()
    End Sub


    Private Sub NumericTextBoxHoursOnPerTimePeriod_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericTextBoxHoursOnPerTimePeriod.Validated
        If TypeOf BindingToLightOrApplianceConsumption.DataSource Is System.Collections.Generic.List(Of AkWarmCalc.LightOrApplianceConsumptionByRate) Then
            ' Only shows or clears the error. The hours are written to every item whatever the
            ' result.
            ValidateHoursOnPerTimePeriod()
            'Gotta update our data
            For Each aConsumer As AkWarmCalc.LightOrApplianceConsumptionByRate In BindingToLightOrApplianceConsumption.DataSource
                aConsumer.HoursOnPerTimePeriod = CSng(NumericTextBoxHoursOnPerTimePeriod.Value)
            Next

            RaiseInputsChangedEvent()
        End If
    End Sub

    Private Function ValidateHoursOnPerTimePeriod() As Boolean
        'Is the Hours-On Per Time Period within our valid range?
        Dim htp As AkWarmCalc.LightOrApplianceConsumption.TimePeriods
        Dim maxHoursOnPerTimePeriod, proposedHoursOn As Single
        ' Any failure here, such as no selection or a value that cannot be converted, counts as
        ' valid and leaves the error provider unchanged.
        Try
            htp = CType(ComboBoxTimePeriod.SelectedValue, AkWarmCalc.LightOrApplianceConsumption.TimePeriods)
            ' The limit is HoursInMonth(0) divided by the number of periods per year for the
            ' selected period. For example, 8760 over 365 periods gives 24.
            maxHoursOnPerTimePeriod = CSng(AkWarmCalc.MonthArray.HoursInMonth(0) / AkWarmCalc.LightOrApplianceConsumption.TimePeriodsPerYear(htp))
            'We're good to go assign the proposed value
            proposedHoursOn = CSng(NumericTextBoxHoursOnPerTimePeriod.Value)
        Catch ex As Exception
            'We're good to go - no need to validate
            Return True
        End Try

        If proposedHoursOn > maxHoursOnPerTimePeriod Then
            ' The message shows the computed limit and the period's enum name.
            ErrorProviderBase.SetError(NumericTextBoxHoursOnPerTimePeriod, "There are only " & CStr(maxHoursOnPerTimePeriod) & " hours in a " & htp.ToString & _
                                       ". Please enter a smaller value or change the time period.")
            Return False
        Else
            ErrorProviderBase.SetError(NumericTextBoxHoursOnPerTimePeriod, "")
            Return True
        End If
    End Function
End Class
