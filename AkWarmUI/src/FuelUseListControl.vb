' Edits a list of fuel records by showing one FuelUse editor per record in a flow panel. Assigning
' FuelRecordList rebuilds every editor. The navigator's add and delete buttons change both the
' list and the panel. Status text raised by any editor is relayed through this control's own
' UpdateStatusText event.
Imports AkWarmCalc
Imports System.ComponentModel

Public Class FuelUseListControl

    'public events
    Public Event UpdateStatusText(ByVal theText As String)

    'private variables
    Private mNoDemandCharge As Boolean = False
    Private _FuelRecordList As New FuelRecordList

    ''' <summary>
    ''' Copied into each editor only when the editors are rebuilt, so setting it does not change
    ''' editors already shown.
    ''' </summary>
    Public Property NoDemandCharge() As Boolean
        Get
            Return mNoDemandCharge
        End Get
        Set(ByVal value As Boolean)
            mNoDemandCharge = value
        End Set
    End Property

    ''' <summary>
    ''' Kept out of the property grid and out of designer-generated code, since the list is assigned
    ''' at run time.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public Property [FuelRecordList]() As FuelRecordList
        Get
            Return _FuelRecordList
        End Get
        Set(ByVal value As FuelRecordList)
            _FuelRecordList = value
            RefreshControls()
        End Set
    End Property

    Private Sub RefreshControls()
        ' Old editors are disposed before new ones are made, so each rebuild starts from an empty
        ' panel.
        UI_Helpers.ClearAndDisposeControls(FlowLayoutPanel)
        For Each fuelRec As FuelRecord In FuelRecordList
            Dim oFuelUseInput As New FuelUse
            oFuelUseInput.NoDemandCharge = NoDemandCharge
            oFuelUseInput.ControlBinding(fuelRec)
            oFuelUseInput.FuelUseBindingSource.DataSource = fuelRec
            AddHandler oFuelUseInput.UpdateStatusText, AddressOf HandleStatusText
            FlowLayoutPanel.Controls.Add(oFuelUseInput)
        Next
    End Sub

    Private Sub BindingNavigatorAddNewItem_Click(sender As System.Object, e As System.EventArgs) _
        Handles BindingNavigatorAddNewItem.Click
        Dim oFuelRec As New FuelRecord
        Try
            ' The new ID is one past the largest in use, so IDs 0, 1 and 4 give 5. On an empty
            ' list Max throws, and the catch starts at 0.
            oFuelRec.UniqueID = (From x In FuelRecordList Select x.UniqueID).Max + 1
        Catch
            oFuelRec.UniqueID = 0
        End Try

        FuelRecordList.Add(oFuelRec)
        RefreshControls()
    End Sub

    Private Sub BindingNavigatorDeleteItem_Click(sender As System.Object, e As System.EventArgs) _
        Handles BindingNavigatorDeleteItem.Click
        Dim tmpIndex As Integer = 0
        For Each oldFUseInput As FuelUse In FlowLayoutPanel.Controls
            ' The record to delete is the one whose editor holds the focus; it is tinted pink
            ' while the user confirms.
            If oldFUseInput.ContainsFocus Then
                Dim oldBackColor As Color = oldFUseInput.BackColor
                oldFUseInput.BackColor = Color.LightPink
                If MsgBox("Do you want to Delete the highlighted record?", MsgBoxStyle.OkCancel, _
                          "Delete Fuel Use") = MsgBoxResult.Ok Then
                    FlowLayoutPanel.Controls.Remove(oldFUseInput)
                    ' The list record is matched by the ID shown in the editor, not by its
                    ' position in the panel.
                    Dim tmpFuelRecId As Integer = Integer.Parse(oldFUseInput.TextBoxUniqueID.Text)
                    FuelRecordList.Remove(FuelRecordList.Find(Function(x) x.UniqueID = tmpFuelRecId))
                    ' Free the memory used by the object...
                    oldFUseInput.Dispose()
                    ' Returning right after Controls.Remove stops the For Each from going on over
                    ' the changed collection.
                    Return
                Else
                    oldFUseInput.BackColor = oldBackColor
                End If
                Return
            End If
            tmpIndex += 1
        Next
        MsgBox("You must click on an Input in the Fuel Use Record that you want to delete.", _
               MsgBoxStyle.Exclamation, "Select Fuel Use Record to Delete")
    End Sub

    Private Sub HandleStatusText(ByVal statusText As String)
        RaiseEvent UpdateStatusText(statusText)
    End Sub

End Class
