' Shows each distribution system of a DistributionList as its own DistributionControl, stacked in
' a flow panel, and lets the user add or delete systems with the navigator buttons. Setting
' DistributionList or ScheduleList rebuilds every child control through RefreshView. The refresh
' methods and the delete handler rely on the child controls being in the same order as the list,
' so control n belongs to list item n. Status text from each child is passed on through this
' control's own UpdateStatusText event, and NewDistributionAdded tells the owner when a system has
' been added.
Imports AkWarmCalc


Public Class DistributionListControl

    Public Event UpdateStatusText(ByVal theText As String)
    Public Event NewDistributionAdded()
    Private _DistributionList As DistributionList
    Private _ScheduleList As UsageSchedulesList

    Public Property DistributionList() As DistributionList
        Get
            Return _DistributionList
        End Get
        Set(ByVal value As DistributionList)
            ' Nothing is ignored and the previous list is kept. Otherwise the list is given at
            ' least one entry before the view is rebuilt, which RefreshView's default selection at
            ' index 0 and the delete handler's last-system check depend on.
            If (value IsNot Nothing) Then
                _DistributionList = value

                'Add a new empty system if the List is empty.
                If _DistributionList.Count = 0 Then
                    _DistributionList.Add(New Distribution)
                End If

                Me.RefreshView()
            End If
        End Set
    End Property

    Public Property ScheduleList() As UsageSchedulesList
        Get
            Return _ScheduleList
        End Get
        Set(ByVal value As UsageSchedulesList)
            ' Children only get the schedule list during RefreshView, so a new list reaches them
            ' only through the rebuild done here. Nothing is ignored.
            If (value IsNot Nothing) Then
                _ScheduleList = value
                Me.RefreshView()
            End If
        End Set
    End Property


    ''' <summary>
    ''' Discards all child controls and builds one per distribution, binding it to that distribution
    ''' and its heat plant loads. It then scrolls the control at SelectItemIx into view.
    ''' SelectItemIx must be a valid index into the rebuilt controls.
    ''' </summary>
    Public Sub RefreshView(Optional ByVal SelectItemIx As Integer = 0)
        If DistributionList IsNot Nothing Then
            UI_Helpers.ClearAndDisposeControls(MainFlowLayoutPanel)

            'Iterate through the list of Distribution systems
            For Each theDistribution In DistributionList
                Dim aFurnaceControl As DistributionControl = New DistributionControl

                aFurnaceControl.DistributionBindingSource.DataSource = theDistribution
                aFurnaceControl.HeatPlantLoadsBindingSource.DataSource = theDistribution.HeatPlantLoads
                aFurnaceControl.ScheduleList = ScheduleList
                AddHandler aFurnaceControl.UpdateStatusText, AddressOf HandleStatusText
                ' Fits the child to the panel's inner width less its margins. For example, a
                ' 600-pixel client width with 3-pixel margins gives 594. The Resize handler
                ' repeats this rule.
                aFurnaceControl.Width = (MainFlowLayoutPanel.ClientSize.Width - aFurnaceControl.Margin.Left) - aFurnaceControl.Margin.Right
                MainFlowLayoutPanel.Controls.Add(aFurnaceControl)
                ' Mono leaves the plant load sums (inside the plants' split panels) unbound in a
                ' control added once the form is shown; adding their bindings again binds them.
                For Each sumLabel In {aFurnaceControl.HeatPlantLoadSumLabel, aFurnaceControl.CoolPlantLoadSumLabel}
                    Dim sumBinding As Binding = sumLabel.DataBindings(0)
                    sumLabel.DataBindings.Remove(sumBinding)
                    sumLabel.DataBindings.Add(sumBinding)
                Next
            Next

            'Bring the Selected Distribution Control into view.  We need to reset the scroll-position to the correct
            'control.  It should now scroll to: SelectItemIx
            Dim selectedDistributionControl As DistributionControl = DirectCast(MainFlowLayoutPanel.Controls.Item(SelectItemIx), DistributionControl)
            MainFlowLayoutPanel.AutoScrollPosition = New Point(0, selectedDistributionControl.Top)
        End If
    End Sub

    ''' <summary>
    ''' Rebinds only the heat plant loads of the existing child controls, without rebuilding them,
    ''' pairing the nth distribution with the nth control. RefreshView must already have run for the
    ''' current list.
    ''' </summary>
    Public Sub RefreshHeatPlantLoads()
        Dim x As Integer = 0
        For Each theDistribution In DistributionList
            DirectCast(MainFlowLayoutPanel.Controls.Item(x), DistributionControl).HeatPlantLoadsBindingSource.DataSource = theDistribution.HeatPlantLoads
            x += 1
        Next
    End Sub

    ''' <summary>
    ''' Uses the same positional pairing as RefreshHeatPlantLoads, but for the cooling plant loads.
    ''' </summary>
    Public Sub RefreshCoolingPlantLoads()
        Dim x As Integer = 0
        For Each theDistribution In DistributionList
            DirectCast(MainFlowLayoutPanel.Controls.Item(x), DistributionControl).CoolPlantLoadsBindingSource.DataSource = theDistribution.CoolPlantLoads
            x += 1
        Next
    End Sub

    Private Sub BindingNavigatorAddNewItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorAddNewItem.Click
        ' Appends an empty distribution and rebuilds the view scrolled to the new, last control
        ' before notifying listeners.
        Me.DistributionList.Add(New Distribution)
        Me.RefreshView(Me.DistributionList.Count - 1)
        RaiseEvent NewDistributionAdded()
    End Sub


    Private Sub BindingNavigatorDeleteItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorDeleteItem.Click
        ' Keeps at least one system in the list, the same rule the DistributionList setter
        ' enforces.
        If Me.DistributionList.Count = 1 Then
            MsgBox("You cannot delete the last Distribution System.", MsgBoxStyle.Exclamation, "Last Distribution System")
            Exit Sub
        End If

        ' Ix follows control order, which matches list order, so the focused control's position is
        ' the index of the distribution to remove.
        Dim Ix As Integer = 0
        For Each c As DistributionControl In MainFlowLayoutPanel.Controls
            If c.ContainsFocus Then

                Dim origBackColor = c.BackColor
                ' The pink highlight shows which system the prompt refers to. On cancel, the
                ' original color is restored.
                c.BackColor = Color.LightPink
                Dim ans As MsgBoxResult = MsgBox("Do you want to Delete the highlighted " & c.DescriptionTextBox.Text & " system?", MsgBoxStyle.OkCancel, "Delete Distribution System")
                If ans = MsgBoxResult.Ok Then
                    UI_Helpers.ClearAndDisposeControls(MainFlowLayoutPanel)
                    Me.DistributionList.RemoveAt(Ix)
                    ' Selects the system before the deleted one. For example, deleting index 2
                    ' shows index 1, while deleting index 0 stays at 0.
                    Me.RefreshView(Math.Max(Ix - 1, 0))
                Else
                    c.BackColor = origBackColor
                End If
                Return
            End If
            Ix += 1
        Next
        ' Reached only when no child control holds the focus.
        MsgBox("You must click on an Input in the Distribution System that you want to delete.", MsgBoxStyle.Exclamation, "Select System to Delete")
    End Sub


    Private Sub MainFlowLayoutPanel_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MainFlowLayoutPanel.Resize
        For Each c As Control In MainFlowLayoutPanel.Controls
            c.Width = (MainFlowLayoutPanel.ClientSize.Width - c.Margin.Left) - c.Margin.Right
        Next
    End Sub


    ''' <summary>
    ''' Relays a child's status text to this control's listeners.
    ''' </summary>
    Private Sub HandleStatusText(ByVal statusText As String)
        RaiseEvent UpdateStatusText(statusText)
    End Sub

End Class
