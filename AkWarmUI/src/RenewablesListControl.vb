' Shows a list of renewable production records as a stack of editor controls, one per record, and
' keeps the panel and the underlying list in step. Assigning a list rebuilds every editor. The add
' buttons append a new record to both the list and the panel, then focus its editor. The delete
' button removes whichever editor holds focus once the user confirms. Status text raised by any
' child editor is passed out through this control's own event.
Imports AkWarmCalc

Public Class RenewablesListControl

    Public Event UpdateStatusText(ByVal theText As String)
    ''' <summary>
    ''' Starts as an empty list so the add buttons work before any list is assigned.
    ''' </summary>
    Private _RenewablesList As New RenewableProductionList
    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public Property RenewablesList() As RenewableProductionList
        Get
            Return _RenewablesList
        End Get
        Set(ByVal value As RenewableProductionList)
            _RenewablesList = value
            ' Rebuilds the panel so the editors match the newly assigned list; without this the
            ' panel would keep showing the previous list's records.
            RefreshAllControls()
        End Set
    End Property
    Private Sub RefreshAllControls()
        ' Existing editors are cleared first so that assigning a list more than once does not
        ' stack duplicate editors.
        UI_Helpers.ClearAndDisposeControls(FlowLayoutPanel)
        For Each record In _RenewablesList
            AddControl(record)
        Next
    End Sub
    Private Sub AddControl(renewableRecord As RenewableProduction)
        Dim control As UserControl

        ' The editor is chosen by the record's runtime type. A record of any other type gets a
        ' message box and no editor, so it stays in the list but cannot be seen or deleted from
        ' this panel.
        If TypeOf renewableRecord Is RenewableHeatProducer Then
            Dim heatListControl As New RenewableHeatProducerControl
            heatListControl.Datasource = CType(renewableRecord, RenewableHeatProducer)
            AddHandler heatListControl.UpdateStatusText, AddressOf HandleStatusText
            control = heatListControl
        ElseIf TypeOf renewableRecord Is RenewableElectrictyProducer Then
            Dim powerListControl As New RenewableElectricityProducerControl
            powerListControl.Datasource = CType(renewableRecord, RenewableElectrictyProducer)
            AddHandler powerListControl.UpdateStatusText, AddressOf HandleStatusText
            control = powerListControl
        Else
            MsgBox("Unexpected record type found:" & renewableRecord.GetType.Name, MsgBoxStyle.OkOnly, "RenewablesListControl")
            Exit Sub
        End If
        control.Dock = DockStyle.Top
        control.BorderStyle = BorderStyle.Fixed3D
        ' Layout is suspended around the add so the panel repositions its children once.
        FlowLayoutPanel.SuspendLayout()
        FlowLayoutPanel.Controls.Add(control)

        control.BringToFront()
        FlowLayoutPanel.ResumeLayout()
    End Sub

    ''' <summary>
    ''' Matching uses reference identity, so only the editor bound to that exact record object gets
    ''' focus; if no editor matches, nothing happens.
    ''' </summary>
    Private Sub SetActiveControl(renewableRecord As RenewableProduction)
        For Each renewable As Control In FlowLayoutPanel.Controls
            If TypeOf renewable Is RenewableHeatProducerControl Then
                If CType(renewable, RenewableHeatProducerControl).Datasource Is renewableRecord Then
                    renewable.Focus()
                End If
            ElseIf TypeOf renewable Is RenewableElectricityProducerControl Then
                If CType(renewable, RenewableElectricityProducerControl).Datasource Is renewableRecord Then
                    renewable.Focus()
                End If
            End If
        Next
    End Sub

    Private Sub BindingNavigatorAddNewHeatItem_Click(sender As Object, e As EventArgs) Handles BindingNavigatorAddNewHeatItem.Click
        Dim newRecord As New RenewableHeatProducer(True)
        _RenewablesList.Add(newRecord)
        AddControl(newRecord)
        SetActiveControl(newRecord)
    End Sub

    Private Sub BindingNavigatorAddNewPowerItem_Click(sender As Object, e As EventArgs) Handles BindingNavigatorAddNewPowerItem.Click
        Dim newRecord As New RenewableElectrictyProducer(True)
        _RenewablesList.Add(newRecord)
        AddControl(newRecord)
        SetActiveControl(newRecord)
    End Sub

    Private Sub BindingNavigatorDeleteItem_Click(sender As Object, e As EventArgs) Handles BindingNavigatorDeleteItem.Click
        Dim counter As Integer = 0
        ' The target is found through ContainsFocus, so the user must have clicked inside an
        ' editor; this is also why new editors are focused on creation.
        For Each entry In FlowLayoutPanel.Controls
            Dim entryControl As UserControl = entry
            If entryControl.ContainsFocus Then
                Dim myColor As Color = entryControl.BackColor
                ' The editor is tinted while the confirmation box is open so the user sees which
                ' record will go; on cancel, the saved colour is restored.
                entryControl.BackColor = Color.LightPink
                If MsgBox("Do you want to Delete the highlighted record?", MsgBoxStyle.OkCancel, "Delete Record") = MsgBoxResult.Ok Then
                    ' The editor is removed from the panel, then its record is removed from the
                    ' list by reference, then the editor is disposed. The Exit Sub that follows
                    ' stops the loop from going on over the changed collection.
                    FlowLayoutPanel.Controls.Remove(entryControl)
                    If TypeOf entryControl Is RenewableHeatProducerControl Then
                        _RenewablesList.Remove(_RenewablesList.Find(Function(x) x Is CType(entryControl, RenewableHeatProducerControl).Datasource))
                    ElseIf TypeOf entryControl Is RenewableElectricityProducerControl Then
                        _RenewablesList.Remove(_RenewablesList.Find(Function(x) x Is CType(entryControl, RenewableElectricityProducerControl).Datasource))
                    Else
                        MsgBox("Unexpected control type found", MsgBoxStyle.OkOnly, "RenewablesListControl")
                        System.Diagnostics.Debugger.Break()
                    End If
                    entryControl.Dispose()
                    Exit Sub
                Else
                    entryControl.BackColor = myColor
                End If
                Exit Sub
            End If
            counter += 1
        Next
        ' Reached only when no editor contains focus.
        MsgBox("You must click on an Input in the record that you want to delete.", MsgBoxStyle.Exclamation, "Select record to Delete")
    End Sub

    Private Sub HandleStatusText(statusText As String)
        ' Relays a child editor's status text to whoever listens to this control.
        RaiseEvent UpdateStatusText(statusText)
    End Sub

End Class
