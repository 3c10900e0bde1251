Public Class HeatPlantListControl
    Public Sub New()
        InitializeComponent()
    End Sub
    Public Event UpdateStatusText(ByVal theText As String)
    ''' <summary>
    ''' Backing field for HeatPlantList, which the setter replaces only with a non-Nothing list.
    ''' </summary>
    Private _HeatPlantList As AkWarmCalc.HeatPlantList
    ''' <summary>
    ''' Hidden from the Properties window and left out of designer-generated code, so the list is
    ''' only supplied at run time.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Property HeatPlantList() As AkWarmCalc.HeatPlantList
        Get
            Return _HeatPlantList
        End Get
        Set(ByVal value As AkWarmCalc.HeatPlantList)
            ' Assigning Nothing is ignored, so the previous list and its cards stay in place.
            If Not value Is Nothing Then
                _HeatPlantList = value
                ' An empty list gets one plant, because RefreshView needs at least one card to
                ' select.
                If _HeatPlantList.Count = 0 Then _HeatPlantList.AddNewPlant()
                RefreshView()
            End If
        End Set
    End Property
    Private Sub RefreshView(Optional ByVal SelectItemIx As Integer = 0)
        If (Not HeatPlantList Is Nothing) Then
            ' The panel is hidden while every card is rebuilt, then shown again once the selected
            ' card is scrolled into view.
            MainFlowLayoutPanel.Visible = False
            ClearCards()
            'Add one control per Input item in the List
            For Each heatPlantItem As AkWarmCalc.HeatPlant In HeatPlantList
                Dim HPC As New HeatPlantControl
                HPC.HeatPlantBindingSource.DataSource = heatPlantItem
                ' Each card fills the panel's client width minus its own margins, the same formula
                ' the Resize handler uses.
                HPC.Width = MainFlowLayoutPanel.ClientSize.Width - HPC.Margin.Left - HPC.Margin.Right
                AddHandler HPC.DescriptionChanged, AddressOf ListChangedEventTrigger
                AddHandler HPC.UpdateStatusText, AddressOf HandleStatusText
                MainFlowLayoutPanel.Controls.Add(HPC)
            Next
            ' SelectItemIx is a card index, and cards are added in list order, so it is also the
            ' plant's list index.
            Dim selectedListControl As HeatPlantControl = MainFlowLayoutPanel.Controls(SelectItemIx)
            MainFlowLayoutPanel.AutoScrollPosition = New Point(0, selectedListControl.Top)
            MainFlowLayoutPanel.Visible = True
            selectedListControl.DescriptionTextBox.Focus()
        End If
    End Sub
    Public Event ListChanged()
    Private Sub ListChangedEventTrigger()
        ' Raise the is similar to Invoke to call the
        ' associated event delegate method
        RaiseEvent ListChanged()
    End Sub
    ''' <summary>
    ''' AddNewPlant appends, so the new plant is at Count - 1; with 3 plants, the new card at index
    ''' 3 is selected.
    ''' </summary>
    Private Sub BindingNavigatorAddNewItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorAddNewItem.Click
        'Add a new plant and redisplay the list.  Then let system know that it has changed.
        HeatPlantList.AddNewPlant()
        RefreshView(HeatPlantList.Count - 1)
        ListChangedEventTrigger()
    End Sub

    Private Sub BindingNavigatorDeleteItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorDeleteItem.Click
        ' At least one plant is kept, matching the HeatPlantList setter, which adds one to an
        ' empty list.
        If HeatPlantList.Count = 1 Then
            MsgBox("You cannot delete the last Plant.", MsgBoxStyle.Exclamation, "Last Plant")
            Exit Sub
        End If
        ' ctrlIx counts cards in panel order, which matches HeatPlantList order, so it is the
        ' index passed to RemoveAt.
        Dim ctrlIx As Integer = 0
        For Each ctrl As HeatPlantControl In MainFlowLayoutPanel.Controls
            If ctrl.ContainsFocus Then
                ' The card is tinted pink while the user confirms, and its colour is restored if
                ' they cancel.
                Dim oldColor As Color = ctrl.BackColor
                ctrl.BackColor = Color.LightPink
                If MsgBox("Do you want to Delete the highlighted " & ctrl.DescriptionTextBox.Text & " plant?", MsgBoxStyle.OkCancel, "Delete Plant") = MsgBoxResult.Ok Then
                    ' The cards are cleared before the plant is removed, so no card stays bound to
                    ' it; the Exit Sub below then stops the loop over the emptied collection.
                    ClearCards()
                    Me.HeatPlantList.RemoveAt(ctrlIx)
                    ' Redisplay the list with the item before the deleted one selected.
                    RefreshView(Math.Max(ctrlIx - 1, 0))
                    ListChangedEventTrigger()
                Else
                    ctrl.BackColor = oldColor
                End If
                Exit Sub 'Don't delete more than one control
            End If
            ctrlIx += 1
        Next
        ' Reached only when no card contains the focus.
        MsgBox("You must click on an Input in the Plant that you want to delete.", MsgBoxStyle.Exclamation, "Select Plant to Delete")
    End Sub

    Private Sub MainFlowLayoutPanel_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MainFlowLayoutPanel.Resize
        For Each ctrl As Control In MainFlowLayoutPanel.Controls
            ctrl.Width = MainFlowLayoutPanel.ClientSize.Width - ctrl.Margin.Left - ctrl.Margin.Right
        Next
    End Sub

    Private Sub HandleStatusText(ByVal statusText As String)
        RaiseEvent UpdateStatusText(statusText)
    End Sub

    Private Sub ClearCards()
        ' The bound is Count - 1, so the array holds exactly Count cards, and it is empty when the
        ' panel has none.
        Dim oldCards(MainFlowLayoutPanel.Controls.Count - 1) As Control
        MainFlowLayoutPanel.Controls.CopyTo(oldCards, 0)
        MainFlowLayoutPanel.Controls.Clear()
        For Each oldCard As Control In oldCards
            ' Every panel child is assumed to be a HeatPlantControl, as RefreshView adds only
            ' those.
            Dim HPC As HeatPlantControl = DirectCast(oldCard, HeatPlantControl)
            ' The handlers are detached before disposing, so old cards no longer raise events into
            ' this control.
            RemoveHandler HPC.DescriptionChanged, AddressOf ListChangedEventTrigger
            RemoveHandler HPC.UpdateStatusText, AddressOf HandleStatusText
            HPC.Dispose()
        Next
    End Sub

End Class
