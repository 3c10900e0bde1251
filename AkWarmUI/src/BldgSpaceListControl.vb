Imports AkWarmCalc

Public Class BldgSpaceListControl

    Public Event UpdateStatusText(ByVal theText As String)

    Private _BldgSpaceList As New BuildingSpaceList
    ''' <summary>
    ''' Gets or sets the <c>BuildingSpaceList</c> object to display and edit it's values.
    ''' </summary>
    <System.ComponentModel.Browsable(False), _
    System.ComponentModel.DesignerSerializationVisibility( _
        System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Property BldgSpaceList() As BuildingSpaceList
        Get
            Return _BldgSpaceList
        End Get
        Set(ByVal value As BuildingSpaceList)
            ' Nothing is ignored, and the current list stays loaded.
            If value IsNot Nothing Then
                _BldgSpaceList = value
                ' An empty list gets one new space, so the panel always shows at least one editor.
                If _BldgSpaceList.Count = 0 Then
                    _BldgSpaceList.Add(New BldgSpace())
                End If
                LoadItems()
            End If
        End Set
    End Property

    Private _ScheduleList As UsageSchedulesList
    ''' <summary>
    ''' Gets or sets the <c>UsageSchedulesList</c> object, and passes it to all child controls.
    ''' </summary>
    Public Property ScheduleList() As UsageSchedulesList
        Get
            Return _ScheduleList
        End Get
        Set(ByVal value As UsageSchedulesList)
            _ScheduleList = value

            ' Set the value of the child objects.
            For Each c As BldgSpaceControl In MainFlowLayoutPanel.Controls
                ' Every control in the panel must be a BldgSpaceControl, or this cast fails.
                c.ScheduleList = Me.ScheduleList
            Next
        End Set
    End Property

    ''' <summary>
    ''' Loads the items from the <c>BldgSpaceList</c>, passing it to all of the child <c>BldgSpaceControl</c>.
    ''' </summary>
    Private Sub LoadItems()
        If BldgSpaceList IsNot Nothing Then
            ClearItems()

            ' Don't render while we're adding.
            MainFlowLayoutPanel.Visible = False

            For Each spc As BldgSpace In BldgSpaceList
                AddNewItem(spc)
            Next

            ' Starts rendering again.
            MainFlowLayoutPanel.Visible = True

            SelectItem(BldgSpaceList.Count - 1)
            ReCalcTotalFloorArea()
        End If
    End Sub

    ''' <summary>
    ''' Adds a <c>BldgSpace</c> object to the display and edit it's values.
    ''' </summary>
    Private Sub AddNewItem(ByVal spc As BldgSpace)
        Dim c As New BldgSpaceControl

        ' Set the value of the added object.
        c.ScheduleList = Me.ScheduleList

        c.BldgSpaceBindingSource.DataSource = spc

        ' FlowLayoutPanel does not stretch children, so the width is set here and in Resize to
        ' fill the client area without horizontal scrolling.
        c.Width = MainFlowLayoutPanel.ClientSize.Width - c.Margin.Left - c.Margin.Right
        MainFlowLayoutPanel.Controls.Add(c)

        ' Add event handlers
        AddHandler c.FloorAreaChanged, AddressOf ReCalcTotalFloorArea
        AddHandler c.UpdateStatusText, AddressOf HandleStatusText
    End Sub

    ''' <summary>
    ''' Shows the item with the given index.
    ''' </summary>
    ''' <param name="SelectItemIx">The index of the item to select.</param>
    Private Sub SelectItem(ByVal SelectItemIx As Integer)
        If MainFlowLayoutPanel.Controls.Count = 0 Then Exit Sub
        ' Clamps into range, e.g. -1 becomes 0, and 10 with three controls becomes 2.
        Dim Ix As Integer = Math.Min(MainFlowLayoutPanel.Controls.Count - 1, SelectItemIx)
        Ix = Math.Max(Ix, 0)

        With CType(MainFlowLayoutPanel.Controls.Item(Ix), BldgSpaceControl)
            ' Scroll to the selected space.
            MainFlowLayoutPanel.AutoScrollPosition = New Point(0, .Top)

            .DescriptionTextBox.Focus()
        End With
    End Sub

    ''' <summary>
    ''' Clears all items from the form.
    ''' </summary>
    Public Sub ClearItems()
        ' Don't show these changes.
        MainFlowLayoutPanel.Visible = False

        ' Removing backwards keeps the remaining indexes valid, and each control is disposed once
        ' it has been removed.
        For ix As Integer = MainFlowLayoutPanel.Controls.Count - 1 To 0 Step -1
            Dim c As Control = MainFlowLayoutPanel.Controls.Item(ix)
            MainFlowLayoutPanel.Controls.RemoveAt(ix)
            c.Dispose()
        Next

        ' Start to show changes again.
        MainFlowLayoutPanel.Visible = True
    End Sub

    ''' <summary>
    ''' When resized, changes the width of all of the child controls to fill the screen.
    ''' </summary>
    Private Sub MainFlowLayoutPanel_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MainFlowLayoutPanel.Resize
        ' Set the width of all child controls to fill the screen.
        For Each c As Control In MainFlowLayoutPanel.Controls
            c.Width = MainFlowLayoutPanel.ClientSize.Width - c.Margin.Left - c.Margin.Right
        Next
    End Sub

    ''' <summary>
    ''' Adds a new <c>BldgSpace</c> object to the end of the <c>BldgSpaceList</c>.
    ''' </summary>
    Private Sub BindingNavigatorAddNewItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorAddNewItem.Click
        Dim spc As New BldgSpace
        BldgSpaceList.Add(spc)

        AddNewItem(spc)
        ' The new space is last in the list, so this scrolls to it and focuses it.
        SelectItem(BldgSpaceList.Count - 1)
    End Sub

    ''' <summary>
    ''' Deletes a <c>BldgSpace</c> object from the <c>BldgSpaceList</c>.
    ''' </summary>
    Private Sub BindingNavigatorDeleteItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorDeleteItem.Click
        ' If there's only one item, don't delete it.
        If BldgSpaceList.Count = 1 Then
            ' The list must keep at least one space, matching the setter that adds one to an empty
            ' list.
            MsgBox("You cannot delete the last Space.", MsgBoxStyle.Exclamation, "Last Space")
            Exit Sub
        End If

        Dim ix As Integer = 0
        For Each c As BldgSpaceControl In MainFlowLayoutPanel.Controls
            ' The space to delete is the one holding keyboard focus; if none does, the loop ends
            ' and the user is told to click into one.
            If c.ContainsFocus Then
                ' Found the selected item.
                Dim OldSpaceBack As Color = c.BackColor
                c.BackColor = Color.LightPink
                Select Case MsgBox("Do you want to Delete the highlighted " & c.DescriptionTextBox.Text & " space?", MsgBoxStyle.OkCancel, "Delete Space")
                    Case MsgBoxResult.Ok
                        MainFlowLayoutPanel.Controls.Remove(c)
                        c.Dispose()

                        ' ix counts panel controls in order, which matches the list index only
                        ' while both are added and removed in the same order.
                        BldgSpaceList.RemoveAt(ix)
                        ' Deleting the first space passes -1 here; SelectItem clamps it to 0.
                        SelectItem(ix - 1)
                        ReCalcTotalFloorArea()
                    Case Else
                        c.BackColor = OldSpaceBack
                End Select

                ' Leaving here is required, since c was removed from the collection this For Each
                ' is enumerating.
                Exit Sub
            End If

            ix = ix + 1
        Next

        MsgBox("You must click on an Input in the Space that you want to delete.", MsgBoxStyle.Exclamation, "Select Space to Delete")
    End Sub

    ''' <summary>
    ''' Recalculates the total floor area.
    ''' </summary>
    Private Sub ReCalcTotalFloorArea()
        ' Rounds to whole square feet with thousands separators, e.g. 1234.4 shows "1,234 ft2" and
        ' 0 shows "0 ft2".
        TotalFt2Label.Text = BldgSpaceList.FloorArea.ToString("###,##0") & " ft2"
    End Sub

    ''' <summary>
    ''' Bubbles the status text event.
    ''' </summary>
    Private Sub HandleStatusText(ByVal statusText As String)
        RaiseEvent UpdateStatusText(statusText)
    End Sub
End Class
